Partial Class FormMotoGo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改此过程。
    '不要使用代码编辑器修改它。
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_motogodate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_motogotime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_drivertel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_partyname As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_drivername As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_motogo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_notgo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_motono As DevExpress.XtraEditors.ButtonEdit

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMotoGo))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.t_motono = New DevExpress.XtraEditors.ButtonEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_drivertel = New DevExpress.XtraEditors.TextEdit
        Me.t_partyname = New DevExpress.XtraEditors.ButtonEdit
        Me.t_drivername = New DevExpress.XtraEditors.ButtonEdit
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.t_motogodate = New DevExpress.XtraEditors.DateEdit
        Me.t_motogotime = New DevExpress.XtraEditors.TimeEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_notgo = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_motogo = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.t_motono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_drivertel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_partyname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motogodate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motogotime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.t_motono)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.t_drivertel)
        Me.PanelControl2.Controls.Add(Me.t_partyname)
        Me.PanelControl2.Controls.Add(Me.t_drivername)
        Me.PanelControl2.Controls.Add(Me.Label35)
        Me.PanelControl2.Controls.Add(Me.Label34)
        Me.PanelControl2.Controls.Add(Me.Label33)
        Me.PanelControl2.Controls.Add(Me.Label32)
        Me.PanelControl2.Controls.Add(Me.t_motogodate)
        Me.PanelControl2.Controls.Add(Me.t_motogotime)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(312, 88)
        Me.PanelControl2.TabIndex = 21
        Me.PanelControl2.Text = "PanelControl2"
        '
        't_motono
        '
        Me.t_motono.EditValue = ""
        Me.t_motono.Location = New System.Drawing.Point(72, 56)
        Me.t_motono.Name = "t_motono"
        Me.t_motono.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_motono.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motono.Properties.Appearance.Options.UseBackColor = True
        Me.t_motono.Properties.Appearance.Options.UseFont = True
        Me.t_motono.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_motono.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_motono.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motono.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motono.Size = New System.Drawing.Size(80, 20)
        Me.t_motono.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "  车牌号："
        '
        't_drivertel
        '
        Me.t_drivertel.EditValue = ""
        Me.t_drivertel.Location = New System.Drawing.Point(224, 56)
        Me.t_drivertel.Name = "t_drivertel"
        Me.t_drivertel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivertel.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivertel.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivertel.Properties.Appearance.Options.UseFont = True
        Me.t_drivertel.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_drivertel.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivertel.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivertel.Size = New System.Drawing.Size(80, 20)
        Me.t_drivertel.TabIndex = 68
        '
        't_partyname
        '
        Me.t_partyname.EditValue = ""
        Me.t_partyname.Location = New System.Drawing.Point(224, 32)
        Me.t_partyname.Name = "t_partyname"
        Me.t_partyname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_partyname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_partyname.Properties.Appearance.Options.UseBackColor = True
        Me.t_partyname.Properties.Appearance.Options.UseFont = True
        Me.t_partyname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_partyname.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_partyname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_partyname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_partyname.Size = New System.Drawing.Size(80, 20)
        Me.t_partyname.TabIndex = 67
        '
        't_drivername
        '
        Me.t_drivername.EditValue = ""
        Me.t_drivername.Location = New System.Drawing.Point(72, 32)
        Me.t_drivername.Name = "t_drivername"
        Me.t_drivername.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivername.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivername.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivername.Properties.Appearance.Options.UseFont = True
        Me.t_drivername.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_drivername.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_drivername.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivername.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivername.Size = New System.Drawing.Size(80, 20)
        Me.t_drivername.TabIndex = 66
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(160, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 16)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "联系方式："
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(160, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(72, 16)
        Me.Label34.TabIndex = 63
        Me.Label34.Text = "随行人员："
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(32, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 16)
        Me.Label33.TabIndex = 62
        Me.Label33.Text = "司机："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(-204, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 16)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "  车牌号："
        '
        't_motogodate
        '
        Me.t_motogodate.EditValue = ""
        Me.t_motogodate.Location = New System.Drawing.Point(72, 8)
        Me.t_motogodate.Name = "t_motogodate"
        Me.t_motogodate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motogodate.Properties.Appearance.Options.UseFont = True
        Me.t_motogodate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_motogodate.Properties.HideSelection = False
        Me.t_motogodate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_motogodate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motogodate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motogodate.Size = New System.Drawing.Size(120, 20)
        Me.t_motogodate.TabIndex = 60
        '
        't_motogotime
        '
        Me.t_motogotime.EditValue = New System.DateTime(CType(0, Long))
        Me.t_motogotime.Location = New System.Drawing.Point(194, 8)
        Me.t_motogotime.Name = "t_motogotime"
        Me.t_motogotime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motogotime.Properties.Appearance.Options.UseFont = True
        Me.t_motogotime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_motogotime.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_motogotime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motogotime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motogotime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_motogotime.Properties.NullText = "00:00:00"
        Me.t_motogotime.Properties.UseCtrlIncrement = False
        Me.t_motogotime.Size = New System.Drawing.Size(110, 20)
        Me.t_motogotime.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "发车时间："
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.l_id)
        Me.PanelControl1.Controls.Add(Me.b_notgo)
        Me.PanelControl1.Controls.Add(Me.b_exit)
        Me.PanelControl1.Controls.Add(Me.b_motogo)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 88)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(312, 36)
        Me.PanelControl1.TabIndex = 22
        Me.PanelControl1.Text = "PanelControl1"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(8, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(16, 23)
        Me.l_id.TabIndex = 22
        Me.l_id.Visible = False
        '
        'b_notgo
        '
        Me.b_notgo.Image = CType(resources.GetObject("b_notgo.Image"), System.Drawing.Image)
        Me.b_notgo.Location = New System.Drawing.Point(112, 7)
        Me.b_notgo.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_notgo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_notgo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_notgo.Name = "b_notgo"
        Me.b_notgo.Size = New System.Drawing.Size(96, 23)
        Me.b_notgo.TabIndex = 21
        Me.b_notgo.Text = "取消发车"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(224, 7)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 20
        Me.b_exit.Text = "退出"
        '
        'b_motogo
        '
        Me.b_motogo.Image = CType(resources.GetObject("b_motogo.Image"), System.Drawing.Image)
        Me.b_motogo.Location = New System.Drawing.Point(24, 7)
        Me.b_motogo.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_motogo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_motogo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_motogo.Name = "b_motogo"
        Me.b_motogo.TabIndex = 19
        Me.b_motogo.Text = "发车"
        '
        'FormMotoGo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(312, 125)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "FormMotoGo"
        Me.Text = "发车"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.t_motono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_drivertel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_partyname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motogodate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motogotime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
