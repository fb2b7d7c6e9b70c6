<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormAddSigned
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
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents t_motoNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_signname As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_orderstate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_signmem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_signdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_signtime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents b_sign As DevExpress.XtraEditors.SimpleButton

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAddSigned))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.t_orderstate = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_signmem = New DevExpress.XtraEditors.TextEdit
        Me.t_signname = New DevExpress.XtraEditors.ButtonEdit
        Me.t_motoNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.t_signdate = New DevExpress.XtraEditors.DateEdit
        Me.t_signtime = New DevExpress.XtraEditors.TimeEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_sign = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signmem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.t_orderstate)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.t_signmem)
        Me.PanelControl2.Controls.Add(Me.t_signname)
        Me.PanelControl2.Controls.Add(Me.t_motoNo)
        Me.PanelControl2.Controls.Add(Me.Label35)
        Me.PanelControl2.Controls.Add(Me.Label33)
        Me.PanelControl2.Controls.Add(Me.Label32)
        Me.PanelControl2.Controls.Add(Me.t_signdate)
        Me.PanelControl2.Controls.Add(Me.t_signtime)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(312, 88)
        Me.PanelControl2.TabIndex = 22
        Me.PanelControl2.Text = "PanelControl2"
        '
        't_orderstate
        '
        Me.t_orderstate.EditValue = ""
        Me.t_orderstate.Location = New System.Drawing.Point(224, 32)
        Me.t_orderstate.Name = "t_orderstate"
        Me.t_orderstate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderstate.Properties.Appearance.Options.UseFont = True
        Me.t_orderstate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.t_orderstate.Properties.Items.AddRange(New Object() {"", "已签收", "不签收"})
        Me.t_orderstate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_orderstate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderstate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderstate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_orderstate.Size = New System.Drawing.Size(80, 20)
        Me.t_orderstate.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(160, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "签收状态："
        '
        't_signmem
        '
        Me.t_signmem.EditValue = ""
        Me.t_signmem.Location = New System.Drawing.Point(72, 56)
        Me.t_signmem.Name = "t_signmem"
        Me.t_signmem.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_signmem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signmem.Properties.Appearance.Options.UseBackColor = True
        Me.t_signmem.Properties.Appearance.Options.UseFont = True
        Me.t_signmem.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_signmem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signmem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signmem.Size = New System.Drawing.Size(232, 20)
        Me.t_signmem.TabIndex = 68
        '
        't_signname
        '
        Me.t_signname.EditValue = ""
        Me.t_signname.Location = New System.Drawing.Point(72, 32)
        Me.t_signname.Name = "t_signname"
        Me.t_signname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_signname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signname.Properties.Appearance.Options.UseBackColor = True
        Me.t_signname.Properties.Appearance.Options.UseFont = True
        Me.t_signname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_signname.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_signname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signname.Size = New System.Drawing.Size(80, 20)
        Me.t_signname.TabIndex = 66
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(-140, 85)
        Me.t_motoNo.Name = "t_motoNo"
        Me.t_motoNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_motoNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_motoNo.Properties.Appearance.Options.UseFont = True
        Me.t_motoNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_motoNo.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(126, 20)
        Me.t_motoNo.TabIndex = 65
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 16)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "签收描述："
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 62
        Me.Label33.Text = "  签收人："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(-204, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 16)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "  车牌号："
        '
        't_signdate
        '
        Me.t_signdate.EditValue = ""
        Me.t_signdate.Location = New System.Drawing.Point(72, 8)
        Me.t_signdate.Name = "t_signdate"
        Me.t_signdate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signdate.Properties.Appearance.Options.UseFont = True
        Me.t_signdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.t_signdate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).HideSelection = False
        Me.t_signdate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_signdate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signdate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signdate.Size = New System.Drawing.Size(120, 20)
        Me.t_signdate.TabIndex = 60
        '
        't_signtime
        '
        Me.t_signtime.EditValue = New Date(CType(0, Long))
        Me.t_signtime.Location = New System.Drawing.Point(194, 8)
        Me.t_signtime.Name = "t_signtime"
        Me.t_signtime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signtime.Properties.Appearance.Options.UseFont = True
        Me.t_signtime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_signtime.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_signtime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signtime.Properties.LookAndFeel.UseWindowsXPTheme = False
        CType(Me.t_signtime.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "HH:mm:ss"
        Me.t_signtime.Properties.NullText = "00:00:00"
        Me.t_signtime.Properties.UseCtrlIncrement = False
        Me.t_signtime.Size = New System.Drawing.Size(110, 20)
        Me.t_signtime.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "签收时间："
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.b_exit)
        Me.PanelControl1.Controls.Add(Me.b_sign)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 88)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(312, 36)
        Me.PanelControl1.TabIndex = 23
        Me.PanelControl1.Text = "PanelControl1"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(200, 7)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 20
        Me.b_exit.Text = "退出"
        '
        'b_sign
        '
        Me.b_sign.Image = CType(resources.GetObject("b_sign.Image"), System.Drawing.Image)
        Me.b_sign.Location = New System.Drawing.Point(88, 7)
        Me.b_sign.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_sign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_sign.LookAndFeel.UseWindowsXPTheme = False
        Me.b_sign.Name = "b_sign"
        Me.b_sign.TabIndex = 19
        Me.b_sign.Text = "签收"
        '
        'FormAddSigned
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(312, 125)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "FormAddSigned"
        Me.Text = "签收"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signmem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
