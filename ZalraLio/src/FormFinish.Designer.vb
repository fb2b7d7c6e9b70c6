Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Partial Class FormFinish
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents Quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Confirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_finishtime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_finishdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_MLG As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_OIL As DevExpress.XtraEditors.CalcEdit
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormFinish))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_MLG = New DevExpress.XtraEditors.CalcEdit
        Me.t_OIL = New DevExpress.XtraEditors.CalcEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_finishtime = New DevExpress.XtraEditors.TimeEdit
        Me.t_finishdate = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.l_id = New System.Windows.Forms.Label
        Me.Quit = New DevExpress.XtraEditors.SimpleButton
        Me.Confirm = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox2.SuspendLayout()
        CType(Me.t_MLG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_OIL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_finishtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_finishdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.t_MLG)
        Me.GroupBox2.Controls.Add(Me.t_OIL)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.t_finishtime)
        Me.GroupBox2.Controls.Add(Me.t_finishdate)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 96)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(192, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "升"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(192, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "KM"
        '
        't_MLG
        '
        Me.t_MLG.Location = New System.Drawing.Point(72, 40)
        Me.t_MLG.Name = "t_MLG"
        Me.t_MLG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_MLG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_MLG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_MLG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_MLG.Size = New System.Drawing.Size(112, 21)
        Me.t_MLG.TabIndex = 75
        '
        't_OIL
        '
        Me.t_OIL.Location = New System.Drawing.Point(72, 64)
        Me.t_OIL.Name = "t_OIL"
        Me.t_OIL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_OIL.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_OIL.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_OIL.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_OIL.Size = New System.Drawing.Size(112, 21)
        Me.t_OIL.TabIndex = 74
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "   油耗："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = " 里程数："
        '
        't_finishtime
        '
        Me.t_finishtime.EditValue = New Date(0)
        Me.t_finishtime.Location = New System.Drawing.Point(184, 16)
        Me.t_finishtime.Name = "t_finishtime"
        Me.t_finishtime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_finishtime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_finishtime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_finishtime.Properties.NullText = "00:00:00"
        Me.t_finishtime.Properties.UseCtrlIncrement = False
        Me.t_finishtime.Size = New System.Drawing.Size(80, 20)
        Me.t_finishtime.TabIndex = 70
        '
        't_finishdate
        '
        Me.t_finishdate.EditValue = ""
        Me.t_finishdate.Location = New System.Drawing.Point(72, 16)
        Me.t_finishdate.Name = "t_finishdate"
        Me.t_finishdate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishdate.Properties.Appearance.Options.UseFont = True
        Me.t_finishdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_finishdate.Properties.HideSelection = False
        Me.t_finishdate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_finishdate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishdate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishdate.Size = New System.Drawing.Size(112, 20)
        Me.t_finishdate.TabIndex = 69
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "发车时间："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.l_id)
        Me.GroupBox3.Controls.Add(Me.Quit)
        Me.GroupBox3.Controls.Add(Me.Confirm)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 48)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(0, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(32, 16)
        Me.l_id.TabIndex = 17
        Me.l_id.Visible = False
        '
        'Quit
        '
        Me.Quit.Image = CType(resources.GetObject("Quit.Image"), System.Drawing.Image)
        Me.Quit.Location = New System.Drawing.Point(144, 16)
        Me.Quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Quit.LookAndFeel.UseWindowsXPTheme = False
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(72, 23)
        Me.Quit.TabIndex = 15
        Me.Quit.Text = "取消"
        '
        'Confirm
        '
        Me.Confirm.Image = CType(resources.GetObject("Confirm.Image"), System.Drawing.Image)
        Me.Confirm.Location = New System.Drawing.Point(64, 16)
        Me.Confirm.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Confirm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Confirm.LookAndFeel.UseWindowsXPTheme = False
        Me.Confirm.Name = "Confirm"
        Me.Confirm.Size = New System.Drawing.Size(72, 23)
        Me.Confirm.TabIndex = 14
        Me.Confirm.Text = "确定"
        '
        'FormFinish
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(288, 142)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "FormFinish"
        Me.Text = "到达信息"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.t_MLG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_OIL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_finishtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_finishdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
