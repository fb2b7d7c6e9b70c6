<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCsInfo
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents l_orderno As System.Windows.Forms.Label
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_cstime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_csdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_client As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_cscontent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCsInfo))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_orderno = New System.Windows.Forms.Label
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_cstime = New DevExpress.XtraEditors.TimeEdit
        Me.t_csdate = New DevExpress.XtraEditors.DateEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_client = New DevExpress.XtraEditors.ButtonEdit
        Me.t_cscontent = New DevExpress.XtraEditors.MemoEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_cstime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_csdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_client.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cscontent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_orderno)
        Me.GroupBox1.Controls.Add(Me.l_id)
        Me.GroupBox1.Controls.Add(Me.b_exit)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 42)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'l_orderno
        '
        Me.l_orderno.Location = New System.Drawing.Point(248, 13)
        Me.l_orderno.Name = "l_orderno"
        Me.l_orderno.Size = New System.Drawing.Size(80, 16)
        Me.l_orderno.TabIndex = 10
        Me.l_orderno.Visible = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(80, 16)
        Me.l_id.TabIndex = 9
        Me.l_id.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(344, 12)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(152, 12)
        Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "保存"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_cstime)
        Me.GroupControl2.Controls.Add(Me.t_csdate)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.t_client)
        Me.GroupControl2.Controls.Add(Me.t_cscontent)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(432, 150)
        Me.GroupControl2.TabIndex = 15
        '
        't_cstime
        '
        Me.t_cstime.EditValue = New Date(CType(0, Long))
        Me.t_cstime.Location = New System.Drawing.Point(184, 44)
        Me.t_cstime.Name = "t_cstime"
        Me.t_cstime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cstime.Properties.Appearance.Options.UseFont = True
        Me.t_cstime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_cstime.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_cstime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cstime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cstime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_cstime.Properties.NullText = "00:00:00"
        Me.t_cstime.Properties.UseCtrlIncrement = False
        Me.t_cstime.Size = New System.Drawing.Size(92, 20)
        Me.t_cstime.TabIndex = 72
        '
        't_csdate
        '
        Me.t_csdate.EditValue = ""
        Me.t_csdate.Location = New System.Drawing.Point(72, 44)
        Me.t_csdate.Name = "t_csdate"
        Me.t_csdate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_csdate.Properties.Appearance.Options.UseFont = True
        Me.t_csdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.t_csdate.Properties.HideSelection = False
        Me.t_csdate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_csdate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_csdate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_csdate.Size = New System.Drawing.Size(112, 20)
        Me.t_csdate.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "服务时间："
        '
        't_client
        '
        Me.t_client.EditValue = ""
        Me.t_client.Location = New System.Drawing.Point(72, 16)
        Me.t_client.Name = "t_client"
        Me.t_client.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_client.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_client.Properties.Appearance.Options.UseBackColor = True
        Me.t_client.Properties.Appearance.Options.UseFont = True
        Me.t_client.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_client.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_client.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_client.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_client.Size = New System.Drawing.Size(352, 20)
        Me.t_client.TabIndex = 69
        '
        't_cscontent
        '
        Me.t_cscontent.EditValue = ""
        Me.t_cscontent.Location = New System.Drawing.Point(72, 72)
        Me.t_cscontent.Name = "t_cscontent"
        Me.t_cscontent.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_cscontent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cscontent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cscontent.Size = New System.Drawing.Size(352, 72)
        Me.t_cscontent.TabIndex = 65
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "服务内容："
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "服务对象："
        '
        'FormCsInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(432, 181)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormCsInfo"
        Me.Text = "客服信息"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_cstime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_csdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_client.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cscontent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
