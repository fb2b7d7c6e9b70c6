<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStart
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Confirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents t_starttime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_startdate As DevExpress.XtraEditors.DateEdit
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormStart))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.t_starttime = New DevExpress.XtraEditors.TimeEdit
        Me.t_startdate = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Quit = New DevExpress.XtraEditors.SimpleButton
        Me.Confirm = New DevExpress.XtraEditors.SimpleButton
        Me.l_id = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_starttime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_startdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t_starttime)
        Me.GroupBox1.Controls.Add(Me.t_startdate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        't_starttime
        '
        Me.t_starttime.EditValue = New Date(CType(0, Long))
        Me.t_starttime.Location = New System.Drawing.Point(72, 40)
        Me.t_starttime.Name = "t_starttime"
        Me.t_starttime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime.Properties.Appearance.Options.UseFont = True
        Me.t_starttime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_starttime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_starttime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_starttime.Properties.NullText = "00:00:00"
        Me.t_starttime.Properties.UseCtrlIncrement = False
        Me.t_starttime.Size = New System.Drawing.Size(112, 20)
        Me.t_starttime.TabIndex = 70
        '
        't_startdate
        '
        Me.t_startdate.EditValue = ""
        Me.t_startdate.Location = New System.Drawing.Point(72, 16)
        Me.t_startdate.Name = "t_startdate"
        Me.t_startdate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_startdate.Properties.Appearance.Options.UseFont = True
        Me.t_startdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_startdate.Properties.HideSelection = False
        Me.t_startdate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_startdate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_startdate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_startdate.Size = New System.Drawing.Size(112, 20)
        Me.t_startdate.TabIndex = 69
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.l_id)
        Me.GroupBox2.Controls.Add(Me.Quit)
        Me.GroupBox2.Controls.Add(Me.Confirm)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 48)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'Quit
        '
        Me.Quit.Image = CType(resources.GetObject("Quit.Image"), System.Drawing.Image)
        Me.Quit.Location = New System.Drawing.Point(112, 13)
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
        Me.Confirm.Location = New System.Drawing.Point(32, 13)
        Me.Confirm.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Confirm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Confirm.LookAndFeel.UseWindowsXPTheme = False
        Me.Confirm.Name = "Confirm"
        Me.Confirm.Size = New System.Drawing.Size(72, 23)
        Me.Confirm.TabIndex = 14
        Me.Confirm.Text = "确定"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(0, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(32, 16)
        Me.l_id.TabIndex = 17
        Me.l_id.Visible = False
        '
        'FormStart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(200, 118)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormStart"
        Me.Text = "发车信息"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_starttime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_startdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
