Partial Public Class FormOrderInfo
    Inherits IxteTo.FormCss

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormOrderInfo))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_other = New DevExpress.XtraEditors.ButtonEdit
        Me.Label41 = New System.Windows.Forms.Label
        Me.t_mem = New DevExpress.XtraEditors.TextEdit
        Me.Label38 = New System.Windows.Forms.Label
        Me.t_addrb = New DevExpress.XtraEditors.TextEdit
        Me.t_addra = New DevExpress.XtraEditors.TextEdit
        Me.t_telb = New DevExpress.XtraEditors.TextEdit
        Me.t_nameb = New DevExpress.XtraEditors.TextEdit
        Me.t_tela = New DevExpress.XtraEditors.TextEdit
        Me.t_namea = New DevExpress.XtraEditors.TextEdit
        Me.t_consignee = New DevExpress.XtraEditors.ButtonEdit
        Me.t_consignor = New DevExpress.XtraEditors.ButtonEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.b_deletecargo = New DevExpress.XtraEditors.SimpleButton
        Me.b_editcargo = New DevExpress.XtraEditors.SimpleButton
        Me.b_addcargo = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.b_hdcw = New DevExpress.XtraEditors.SimpleButton
        Me.b_deleteaccounts = New DevExpress.XtraEditors.SimpleButton
        Me.b_editaccounts = New DevExpress.XtraEditors.SimpleButton
        Me.b_addaccounts = New DevExpress.XtraEditors.SimpleButton
        Me.Grid1 = New DevExpress.XtraGrid.GridControl
        Me.GV1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.b_deletetrace = New DevExpress.XtraEditors.SimpleButton
        Me.b_edittrace = New DevExpress.XtraEditors.SimpleButton
        Me.b_addtrace = New DevExpress.XtraEditors.SimpleButton
        Me.Grid2 = New DevExpress.XtraGrid.GridControl
        Me.GV2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.b_delcs = New DevExpress.XtraEditors.SimpleButton
        Me.b_editcs = New DevExpress.XtraEditors.SimpleButton
        Me.b_addcs = New DevExpress.XtraEditors.SimpleButton
        Me.Grid3 = New DevExpress.XtraGrid.GridControl
        Me.GV3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.t_hdcw = New DevExpress.XtraEditors.TextEdit
        Me.Label40 = New System.Windows.Forms.Label
        Me.t_hd = New DevExpress.XtraEditors.TextEdit
        Me.Label39 = New System.Windows.Forms.Label
        Me.t_orderstate = New DevExpress.XtraEditors.TextEdit
        Me.t_SignName = New DevExpress.XtraEditors.TextEdit
        Me.Label37 = New System.Windows.Forms.Label
        Me.t_signtime = New DevExpress.XtraEditors.TextEdit
        Me.Label36 = New System.Windows.Forms.Label
        Me.t_motogotime = New DevExpress.XtraEditors.TextEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.t_drivertel = New DevExpress.XtraEditors.TextEdit
        Me.t_partyname = New DevExpress.XtraEditors.ButtonEdit
        Me.t_drivername = New DevExpress.XtraEditors.ButtonEdit
        Me.t_motoNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.t_cs = New DevExpress.XtraEditors.ButtonEdit
        Me.t_paytype = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_agent = New DevExpress.XtraEditors.ButtonEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.t_sales = New DevExpress.XtraEditors.ButtonEdit
        Me.Label29 = New System.Windows.Forms.Label
        Me.t_optype = New DevExpress.XtraEditors.ButtonEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.t_price = New DevExpress.XtraEditors.CalcEdit
        Me.t_calcwt = New DevExpress.XtraEditors.CalcEdit
        Me.t_pcs = New DevExpress.XtraEditors.SpinEdit
        Me.b_price = New DevExpress.XtraEditors.ButtonEdit
        Me.t_vol = New DevExpress.XtraEditors.CalcEdit
        Me.t_pricetype = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_calcvol = New DevExpress.XtraEditors.CalcEdit
        Me.t_cargotype = New DevExpress.XtraEditors.ButtonEdit
        Me.l_price = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.t_wt = New DevExpress.XtraEditors.CalcEdit
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.t_package = New DevExpress.XtraEditors.ButtonEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.t_cargoname = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.b_hd = New DevExpress.XtraEditors.SimpleButton
        Me.l_id = New System.Windows.Forms.Label
        Me.b_opendocuments = New DevExpress.XtraEditors.SimpleButton
        Me.b_email = New DevExpress.XtraEditors.SimpleButton
        Me.b_createexcel = New DevExpress.XtraEditors.SimpleButton
        Me.b_motogo = New DevExpress.XtraEditors.SimpleButton
        Me.b_sign = New DevExpress.XtraEditors.SimpleButton
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_mlg = New DevExpress.XtraEditors.CalcEdit
        Me.t_takedate = New DevExpress.XtraEditors.DateEdit
        Me.b_mlg = New DevExpress.XtraEditors.ButtonEdit
        Me.s_transportType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_custno = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.l_mlg = New System.Windows.Forms.Label
        Me.t_sendtime = New DevExpress.XtraEditors.TimeEdit
        Me.t_senddate = New DevExpress.XtraEditors.DateEdit
        Me.t_taketime = New DevExpress.XtraEditors.TimeEdit
        Me.t_dep = New DevExpress.XtraEditors.ButtonEdit
        Me.t_des = New DevExpress.XtraEditors.ButtonEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_orderno = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_other.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_addrb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_addra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_telb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_nameb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_namea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.t_hdcw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_hd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_SignName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motogotime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.t_drivertel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_partyname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_paytype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_optype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.t_price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_calcwt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_pcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b_price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_pricetype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_calcvol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cargotype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_wt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cargoname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_takedate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b_mlg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_custno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_sendtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_senddate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_taketime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_other)
        Me.GroupControl1.Controls.Add(Me.Label41)
        Me.GroupControl1.Controls.Add(Me.t_mem)
        Me.GroupControl1.Controls.Add(Me.Label38)
        Me.GroupControl1.Controls.Add(Me.t_addrb)
        Me.GroupControl1.Controls.Add(Me.t_addra)
        Me.GroupControl1.Controls.Add(Me.t_telb)
        Me.GroupControl1.Controls.Add(Me.t_nameb)
        Me.GroupControl1.Controls.Add(Me.t_tela)
        Me.GroupControl1.Controls.Add(Me.t_namea)
        Me.GroupControl1.Controls.Add(Me.t_consignee)
        Me.GroupControl1.Controls.Add(Me.t_consignor)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 148)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 116)
        Me.GroupControl1.TabIndex = 1
        '
        't_other
        '
        Me.t_other.EditValue = ""
        Me.t_other.Location = New System.Drawing.Point(672, 16)
        Me.t_other.Name = "t_other"
        Me.t_other.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_other.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_other.Properties.Appearance.Options.UseBackColor = True
        Me.t_other.Properties.Appearance.Options.UseFont = True
        Me.t_other.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_other.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_other.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_other.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_other.Size = New System.Drawing.Size(80, 20)
        Me.t_other.TabIndex = 41
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(608, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 16)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "其他客户："
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 88)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseBackColor = True
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(680, 20)
        Me.t_mem.TabIndex = 35
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 96)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 16)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "    备注："
        '
        't_addrb
        '
        Me.t_addrb.EditValue = ""
        Me.t_addrb.Location = New System.Drawing.Point(448, 64)
        Me.t_addrb.Name = "t_addrb"
        Me.t_addrb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_addrb.Properties.Appearance.Options.UseFont = True
        Me.t_addrb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_addrb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_addrb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_addrb.Size = New System.Drawing.Size(304, 20)
        Me.t_addrb.TabIndex = 33
        '
        't_addra
        '
        Me.t_addra.EditValue = ""
        Me.t_addra.Location = New System.Drawing.Point(72, 64)
        Me.t_addra.Name = "t_addra"
        Me.t_addra.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_addra.Properties.Appearance.Options.UseFont = True
        Me.t_addra.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_addra.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_addra.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_addra.Size = New System.Drawing.Size(304, 20)
        Me.t_addra.TabIndex = 29
        '
        't_telb
        '
        Me.t_telb.EditValue = ""
        Me.t_telb.Location = New System.Drawing.Point(672, 40)
        Me.t_telb.Name = "t_telb"
        Me.t_telb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_telb.Properties.Appearance.Options.UseFont = True
        Me.t_telb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_telb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_telb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_telb.Size = New System.Drawing.Size(80, 20)
        Me.t_telb.TabIndex = 32
        '
        't_nameb
        '
        Me.t_nameb.EditValue = ""
        Me.t_nameb.Location = New System.Drawing.Point(448, 40)
        Me.t_nameb.Name = "t_nameb"
        Me.t_nameb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_nameb.Properties.Appearance.Options.UseFont = True
        Me.t_nameb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_nameb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_nameb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_nameb.Size = New System.Drawing.Size(152, 20)
        Me.t_nameb.TabIndex = 31
        '
        't_tela
        '
        Me.t_tela.EditValue = ""
        Me.t_tela.Location = New System.Drawing.Point(256, 40)
        Me.t_tela.Name = "t_tela"
        Me.t_tela.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tela.Properties.Appearance.Options.UseFont = True
        Me.t_tela.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_tela.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tela.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tela.Size = New System.Drawing.Size(120, 20)
        Me.t_tela.TabIndex = 28
        '
        't_namea
        '
        Me.t_namea.EditValue = ""
        Me.t_namea.Location = New System.Drawing.Point(72, 40)
        Me.t_namea.Name = "t_namea"
        Me.t_namea.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_namea.Properties.Appearance.Options.UseFont = True
        Me.t_namea.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_namea.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_namea.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_namea.Size = New System.Drawing.Size(120, 20)
        Me.t_namea.TabIndex = 27
        '
        't_consignee
        '
        Me.t_consignee.EditValue = ""
        Me.t_consignee.Location = New System.Drawing.Point(448, 16)
        Me.t_consignee.Name = "t_consignee"
        Me.t_consignee.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_consignee.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_consignee.Properties.Appearance.Options.UseBackColor = True
        Me.t_consignee.Properties.Appearance.Options.UseFont = True
        Me.t_consignee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_consignee.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_consignee.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignee.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignee.Size = New System.Drawing.Size(152, 20)
        Me.t_consignee.TabIndex = 30
        '
        't_consignor
        '
        Me.t_consignor.EditValue = ""
        Me.t_consignor.Location = New System.Drawing.Point(72, 16)
        Me.t_consignor.Name = "t_consignor"
        Me.t_consignor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_consignor.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_consignor.Properties.Appearance.Options.UseBackColor = True
        Me.t_consignor.Properties.Appearance.Options.UseFont = True
        Me.t_consignor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_consignor.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_consignor.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignor.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignor.Size = New System.Drawing.Size(304, 20)
        Me.t_consignor.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(192, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "发货电话："
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "发货地址："
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(392, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "收货人："
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(384, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "收货地址："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(384, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "收货客户："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(608, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "收货电话："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "发货人："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "发货客户："
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 370)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(760, 196)
        Me.XtraTabControl1.TabIndex = 3
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.Grid)
        Me.XtraTabPage1.Controls.Add(Me.b_deletecargo)
        Me.XtraTabPage1.Controls.Add(Me.b_editcargo)
        Me.XtraTabPage1.Controls.Add(Me.b_addcargo)
        Me.XtraTabPage1.Image = CType(resources.GetObject("XtraTabPage1.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(756, 168)
        Me.XtraTabPage1.Text = "货品信息"
        '
        'Grid
        '
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(664, 170)
        Me.Grid.TabIndex = 18
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV.GridControl = Me.Grid
        Me.GV.Name = "GV"
        Me.GV.OptionsBehavior.Editable = False
        Me.GV.OptionsCustomization.AllowFilter = False
        Me.GV.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV.OptionsSelection.MultiSelect = True
        Me.GV.OptionsView.ColumnAutoWidth = False
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupPanel = False
        Me.GV.PaintStyleName = "Skin"
        '
        'b_deletecargo
        '
        Me.b_deletecargo.Image = CType(resources.GetObject("b_deletecargo.Image"), System.Drawing.Image)
        Me.b_deletecargo.Location = New System.Drawing.Point(668, 88)
        Me.b_deletecargo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_deletecargo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_deletecargo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_deletecargo.Name = "b_deletecargo"
        Me.b_deletecargo.Size = New System.Drawing.Size(80, 23)
        Me.b_deletecargo.TabIndex = 17
        Me.b_deletecargo.Text = "删除货品"
        '
        'b_editcargo
        '
        Me.b_editcargo.Image = CType(resources.GetObject("b_editcargo.Image"), System.Drawing.Image)
        Me.b_editcargo.Location = New System.Drawing.Point(668, 56)
        Me.b_editcargo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_editcargo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_editcargo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_editcargo.Name = "b_editcargo"
        Me.b_editcargo.Size = New System.Drawing.Size(80, 23)
        Me.b_editcargo.TabIndex = 16
        Me.b_editcargo.Text = "修改货品"
        '
        'b_addcargo
        '
        Me.b_addcargo.Image = CType(resources.GetObject("b_addcargo.Image"), System.Drawing.Image)
        Me.b_addcargo.Location = New System.Drawing.Point(668, 24)
        Me.b_addcargo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addcargo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addcargo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addcargo.Name = "b_addcargo"
        Me.b_addcargo.Size = New System.Drawing.Size(80, 23)
        Me.b_addcargo.TabIndex = 15
        Me.b_addcargo.Text = "增加货品"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.b_hdcw)
        Me.XtraTabPage2.Controls.Add(Me.b_deleteaccounts)
        Me.XtraTabPage2.Controls.Add(Me.b_editaccounts)
        Me.XtraTabPage2.Controls.Add(Me.b_addaccounts)
        Me.XtraTabPage2.Controls.Add(Me.Grid1)
        Me.XtraTabPage2.Image = CType(resources.GetObject("XtraTabPage2.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(756, 168)
        Me.XtraTabPage2.Text = "费用信息"
        '
        'b_hdcw
        '
        Me.b_hdcw.Image = CType(resources.GetObject("b_hdcw.Image"), System.Drawing.Image)
        Me.b_hdcw.Location = New System.Drawing.Point(668, 120)
        Me.b_hdcw.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_hdcw.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_hdcw.LookAndFeel.UseWindowsXPTheme = False
        Me.b_hdcw.Name = "b_hdcw"
        Me.b_hdcw.Size = New System.Drawing.Size(80, 23)
        Me.b_hdcw.TabIndex = 23
        Me.b_hdcw.Text = "财务确认"
        '
        'b_deleteaccounts
        '
        Me.b_deleteaccounts.Image = CType(resources.GetObject("b_deleteaccounts.Image"), System.Drawing.Image)
        Me.b_deleteaccounts.Location = New System.Drawing.Point(668, 88)
        Me.b_deleteaccounts.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_deleteaccounts.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_deleteaccounts.LookAndFeel.UseWindowsXPTheme = False
        Me.b_deleteaccounts.Name = "b_deleteaccounts"
        Me.b_deleteaccounts.Size = New System.Drawing.Size(80, 23)
        Me.b_deleteaccounts.TabIndex = 22
        Me.b_deleteaccounts.Text = "删除费用"
        '
        'b_editaccounts
        '
        Me.b_editaccounts.Image = CType(resources.GetObject("b_editaccounts.Image"), System.Drawing.Image)
        Me.b_editaccounts.Location = New System.Drawing.Point(668, 56)
        Me.b_editaccounts.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_editaccounts.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_editaccounts.LookAndFeel.UseWindowsXPTheme = False
        Me.b_editaccounts.Name = "b_editaccounts"
        Me.b_editaccounts.Size = New System.Drawing.Size(80, 23)
        Me.b_editaccounts.TabIndex = 21
        Me.b_editaccounts.Text = "修改费用"
        '
        'b_addaccounts
        '
        Me.b_addaccounts.Image = CType(resources.GetObject("b_addaccounts.Image"), System.Drawing.Image)
        Me.b_addaccounts.Location = New System.Drawing.Point(668, 24)
        Me.b_addaccounts.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addaccounts.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addaccounts.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addaccounts.Name = "b_addaccounts"
        Me.b_addaccounts.Size = New System.Drawing.Size(80, 23)
        Me.b_addaccounts.TabIndex = 20
        Me.b_addaccounts.Text = "增加费用"
        '
        'Grid1
        '
        '
        'Grid1.EmbeddedNavigator
        '
        Me.Grid1.EmbeddedNavigator.Name = ""
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.MainView = Me.GV1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(664, 170)
        Me.Grid1.TabIndex = 19
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV1})
        '
        'GV1
        '
        Me.GV1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV1.GridControl = Me.Grid1
        Me.GV1.Name = "GV1"
        Me.GV1.OptionsBehavior.Editable = False
        Me.GV1.OptionsCustomization.AllowFilter = False
        Me.GV1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV1.OptionsSelection.MultiSelect = True
        Me.GV1.OptionsView.ColumnAutoWidth = False
        Me.GV1.OptionsView.ShowFooter = True
        Me.GV1.OptionsView.ShowGroupPanel = False
        Me.GV1.PaintStyleName = "Skin"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.b_deletetrace)
        Me.XtraTabPage3.Controls.Add(Me.b_edittrace)
        Me.XtraTabPage3.Controls.Add(Me.b_addtrace)
        Me.XtraTabPage3.Controls.Add(Me.Grid2)
        Me.XtraTabPage3.Image = CType(resources.GetObject("XtraTabPage3.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(756, 168)
        Me.XtraTabPage3.Text = "订单跟踪"
        '
        'b_deletetrace
        '
        Me.b_deletetrace.Image = CType(resources.GetObject("b_deletetrace.Image"), System.Drawing.Image)
        Me.b_deletetrace.Location = New System.Drawing.Point(668, 88)
        Me.b_deletetrace.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_deletetrace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_deletetrace.LookAndFeel.UseWindowsXPTheme = False
        Me.b_deletetrace.Name = "b_deletetrace"
        Me.b_deletetrace.Size = New System.Drawing.Size(80, 23)
        Me.b_deletetrace.TabIndex = 25
        Me.b_deletetrace.Text = "删除记录"
        '
        'b_edittrace
        '
        Me.b_edittrace.Image = CType(resources.GetObject("b_edittrace.Image"), System.Drawing.Image)
        Me.b_edittrace.Location = New System.Drawing.Point(668, 56)
        Me.b_edittrace.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_edittrace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edittrace.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edittrace.Name = "b_edittrace"
        Me.b_edittrace.Size = New System.Drawing.Size(80, 23)
        Me.b_edittrace.TabIndex = 24
        Me.b_edittrace.Text = "修改记录"
        '
        'b_addtrace
        '
        Me.b_addtrace.Image = CType(resources.GetObject("b_addtrace.Image"), System.Drawing.Image)
        Me.b_addtrace.Location = New System.Drawing.Point(668, 24)
        Me.b_addtrace.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addtrace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addtrace.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addtrace.Name = "b_addtrace"
        Me.b_addtrace.Size = New System.Drawing.Size(80, 23)
        Me.b_addtrace.TabIndex = 23
        Me.b_addtrace.Text = "新增跟踪"
        '
        'Grid2
        '
        '
        'Grid2.EmbeddedNavigator
        '
        Me.Grid2.EmbeddedNavigator.Name = ""
        Me.Grid2.Location = New System.Drawing.Point(0, 0)
        Me.Grid2.MainView = Me.GV2
        Me.Grid2.Name = "Grid2"
        Me.Grid2.Size = New System.Drawing.Size(664, 170)
        Me.Grid2.TabIndex = 20
        Me.Grid2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV2})
        '
        'GV2
        '
        Me.GV2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV2.GridControl = Me.Grid2
        Me.GV2.Name = "GV2"
        Me.GV2.OptionsBehavior.Editable = False
        Me.GV2.OptionsCustomization.AllowFilter = False
        Me.GV2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV2.OptionsSelection.MultiSelect = True
        Me.GV2.OptionsView.ColumnAutoWidth = False
        Me.GV2.OptionsView.ShowFooter = True
        Me.GV2.OptionsView.ShowGroupPanel = False
        Me.GV2.PaintStyleName = "Skin"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.b_delcs)
        Me.XtraTabPage4.Controls.Add(Me.b_editcs)
        Me.XtraTabPage4.Controls.Add(Me.b_addcs)
        Me.XtraTabPage4.Controls.Add(Me.Grid3)
        Me.XtraTabPage4.Image = CType(resources.GetObject("XtraTabPage4.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(756, 168)
        Me.XtraTabPage4.Text = "客服记录"
        '
        'b_delcs
        '
        Me.b_delcs.Image = CType(resources.GetObject("b_delcs.Image"), System.Drawing.Image)
        Me.b_delcs.Location = New System.Drawing.Point(668, 88)
        Me.b_delcs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_delcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delcs.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delcs.Name = "b_delcs"
        Me.b_delcs.Size = New System.Drawing.Size(80, 23)
        Me.b_delcs.TabIndex = 24
        Me.b_delcs.Text = "删除记录"
        '
        'b_editcs
        '
        Me.b_editcs.Image = CType(resources.GetObject("b_editcs.Image"), System.Drawing.Image)
        Me.b_editcs.Location = New System.Drawing.Point(668, 56)
        Me.b_editcs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_editcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_editcs.LookAndFeel.UseWindowsXPTheme = False
        Me.b_editcs.Name = "b_editcs"
        Me.b_editcs.Size = New System.Drawing.Size(80, 23)
        Me.b_editcs.TabIndex = 23
        Me.b_editcs.Text = "修改记录"
        '
        'b_addcs
        '
        Me.b_addcs.Image = CType(resources.GetObject("b_addcs.Image"), System.Drawing.Image)
        Me.b_addcs.Location = New System.Drawing.Point(668, 24)
        Me.b_addcs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addcs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addcs.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addcs.Name = "b_addcs"
        Me.b_addcs.Size = New System.Drawing.Size(80, 23)
        Me.b_addcs.TabIndex = 22
        Me.b_addcs.Text = "增加记录"
        '
        'Grid3
        '
        '
        'Grid3.EmbeddedNavigator
        '
        Me.Grid3.EmbeddedNavigator.Name = ""
        Me.Grid3.Location = New System.Drawing.Point(0, 0)
        Me.Grid3.MainView = Me.GV3
        Me.Grid3.Name = "Grid3"
        Me.Grid3.Size = New System.Drawing.Size(664, 170)
        Me.Grid3.TabIndex = 21
        Me.Grid3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV3})
        '
        'GV3
        '
        Me.GV3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV3.GridControl = Me.Grid3
        Me.GV3.Name = "GV3"
        Me.GV3.OptionsBehavior.Editable = False
        Me.GV3.OptionsCustomization.AllowFilter = False
        Me.GV3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV3.OptionsSelection.MultiSelect = True
        Me.GV3.OptionsView.ColumnAutoWidth = False
        Me.GV3.OptionsView.ShowFooter = True
        Me.GV3.OptionsView.ShowGroupPanel = False
        Me.GV3.PaintStyleName = "Skin"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl3.Appearance.Options.UseBorderColor = True
        Me.GroupControl3.Controls.Add(Me.PanelControl3)
        Me.GroupControl3.Controls.Add(Me.PanelControl1)
        Me.GroupControl3.Controls.Add(Me.GroupControl5)
        Me.GroupControl3.Controls.Add(Me.GroupControl4)
        Me.GroupControl3.Controls.Add(Me.PanelControl2)
        Me.GroupControl3.Controls.Add(Me.GroupControl2)
        Me.GroupControl3.Controls.Add(Me.GroupControl1)
        Me.GroupControl3.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(776, 568)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "订单基本信息"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl3.Appearance.Options.UseBorderColor = True
        Me.PanelControl3.Controls.Add(Me.t_hdcw)
        Me.PanelControl3.Controls.Add(Me.Label40)
        Me.PanelControl3.Controls.Add(Me.t_hd)
        Me.PanelControl3.Controls.Add(Me.Label39)
        Me.PanelControl3.Controls.Add(Me.t_orderstate)
        Me.PanelControl3.Controls.Add(Me.t_SignName)
        Me.PanelControl3.Controls.Add(Me.Label37)
        Me.PanelControl3.Controls.Add(Me.t_signtime)
        Me.PanelControl3.Controls.Add(Me.Label36)
        Me.PanelControl3.Controls.Add(Me.t_motogotime)
        Me.PanelControl3.Controls.Add(Me.Label28)
        Me.PanelControl3.Controls.Add(Me.Label11)
        Me.PanelControl3.Location = New System.Drawing.Point(8, 296)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(760, 36)
        Me.PanelControl3.TabIndex = 9
        Me.PanelControl3.Text = "PanelControl3"
        '
        't_hdcw
        '
        Me.t_hdcw.EditValue = ""
        Me.t_hdcw.Enabled = False
        Me.t_hdcw.Location = New System.Drawing.Point(696, 8)
        Me.t_hdcw.Name = "t_hdcw"
        Me.t_hdcw.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_hdcw.Properties.Appearance.Options.UseFont = True
        Me.t_hdcw.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_hdcw.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_hdcw.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_hdcw.Size = New System.Drawing.Size(56, 20)
        Me.t_hdcw.TabIndex = 38
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(640, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 16)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "财务确认："
        '
        't_hd
        '
        Me.t_hd.EditValue = ""
        Me.t_hd.Enabled = False
        Me.t_hd.Location = New System.Drawing.Point(576, 8)
        Me.t_hd.Name = "t_hd"
        Me.t_hd.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_hd.Properties.Appearance.Options.UseFont = True
        Me.t_hd.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_hd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_hd.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_hd.Size = New System.Drawing.Size(56, 20)
        Me.t_hd.TabIndex = 36
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(520, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 16)
        Me.Label39.TabIndex = 35
        Me.Label39.Text = "回单确认："
        '
        't_orderstate
        '
        Me.t_orderstate.EditValue = ""
        Me.t_orderstate.Enabled = False
        Me.t_orderstate.Location = New System.Drawing.Point(72, 8)
        Me.t_orderstate.Name = "t_orderstate"
        Me.t_orderstate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderstate.Properties.Appearance.Options.UseFont = True
        Me.t_orderstate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_orderstate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderstate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderstate.Size = New System.Drawing.Size(56, 20)
        Me.t_orderstate.TabIndex = 34
        '
        't_SignName
        '
        Me.t_SignName.EditValue = ""
        Me.t_SignName.Enabled = False
        Me.t_SignName.Location = New System.Drawing.Point(456, 8)
        Me.t_SignName.Name = "t_SignName"
        Me.t_SignName.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_SignName.Properties.Appearance.Options.UseFont = True
        Me.t_SignName.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_SignName.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_SignName.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_SignName.Size = New System.Drawing.Size(64, 20)
        Me.t_SignName.TabIndex = 33
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(408, 14)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 16)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "签收人："
        '
        't_signtime
        '
        Me.t_signtime.EditValue = ""
        Me.t_signtime.Enabled = False
        Me.t_signtime.Location = New System.Drawing.Point(328, 8)
        Me.t_signtime.Name = "t_signtime"
        Me.t_signtime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signtime.Properties.Appearance.Options.UseFont = True
        Me.t_signtime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_signtime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signtime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signtime.Size = New System.Drawing.Size(80, 20)
        Me.t_signtime.TabIndex = 31
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(272, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 16)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "签收时间："
        '
        't_motogotime
        '
        Me.t_motogotime.EditValue = ""
        Me.t_motogotime.Enabled = False
        Me.t_motogotime.Location = New System.Drawing.Point(184, 8)
        Me.t_motogotime.Name = "t_motogotime"
        Me.t_motogotime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motogotime.Properties.Appearance.Options.UseFont = True
        Me.t_motogotime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_motogotime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motogotime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motogotime.Size = New System.Drawing.Size(88, 20)
        Me.t_motogotime.TabIndex = 29
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(128, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 16)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "发车时间："
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "货物状态："
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.t_drivertel)
        Me.PanelControl1.Controls.Add(Me.t_partyname)
        Me.PanelControl1.Controls.Add(Me.t_drivername)
        Me.PanelControl1.Controls.Add(Me.t_motoNo)
        Me.PanelControl1.Controls.Add(Me.Label35)
        Me.PanelControl1.Controls.Add(Me.Label34)
        Me.PanelControl1.Controls.Add(Me.Label33)
        Me.PanelControl1.Controls.Add(Me.Label32)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 264)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(760, 32)
        Me.PanelControl1.TabIndex = 8
        Me.PanelControl1.Text = "PanelControl1"
        '
        't_drivertel
        '
        Me.t_drivertel.EditValue = ""
        Me.t_drivertel.Location = New System.Drawing.Point(632, 6)
        Me.t_drivertel.Name = "t_drivertel"
        Me.t_drivertel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivertel.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivertel.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivertel.Properties.Appearance.Options.UseFont = True
        Me.t_drivertel.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_drivertel.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivertel.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivertel.Size = New System.Drawing.Size(120, 20)
        Me.t_drivertel.TabIndex = 37
        '
        't_partyname
        '
        Me.t_partyname.EditValue = ""
        Me.t_partyname.Location = New System.Drawing.Point(448, 6)
        Me.t_partyname.Name = "t_partyname"
        Me.t_partyname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_partyname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_partyname.Properties.Appearance.Options.UseBackColor = True
        Me.t_partyname.Properties.Appearance.Options.UseFont = True
        Me.t_partyname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_partyname.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_partyname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_partyname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_partyname.Size = New System.Drawing.Size(120, 20)
        Me.t_partyname.TabIndex = 36
        '
        't_drivername
        '
        Me.t_drivername.EditValue = ""
        Me.t_drivername.Location = New System.Drawing.Point(256, 6)
        Me.t_drivername.Name = "t_drivername"
        Me.t_drivername.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivername.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivername.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivername.Properties.Appearance.Options.UseFont = True
        Me.t_drivername.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_drivername.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_drivername.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivername.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivername.Size = New System.Drawing.Size(120, 20)
        Me.t_drivername.TabIndex = 35
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(72, 6)
        Me.t_motoNo.Name = "t_motoNo"
        Me.t_motoNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_motoNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_motoNo.Properties.Appearance.Options.UseFont = True
        Me.t_motoNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_motoNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(120, 20)
        Me.t_motoNo.TabIndex = 34
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(568, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 16)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "联系方式："
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(384, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(72, 16)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "随行人员："
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(192, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "    司机："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "  车牌号："
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl5.Appearance.Options.UseBorderColor = True
        Me.GroupControl5.Controls.Add(Me.t_cs)
        Me.GroupControl5.Controls.Add(Me.t_paytype)
        Me.GroupControl5.Controls.Add(Me.t_agent)
        Me.GroupControl5.Controls.Add(Me.Label31)
        Me.GroupControl5.Controls.Add(Me.Label30)
        Me.GroupControl5.Controls.Add(Me.t_sales)
        Me.GroupControl5.Controls.Add(Me.Label29)
        Me.GroupControl5.Controls.Add(Me.t_optype)
        Me.GroupControl5.Controls.Add(Me.Label21)
        Me.GroupControl5.Controls.Add(Me.Label23)
        Me.GroupControl5.Location = New System.Drawing.Point(608, 15)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(160, 140)
        Me.GroupControl5.TabIndex = 7
        '
        't_cs
        '
        Me.t_cs.EditValue = ""
        Me.t_cs.Location = New System.Drawing.Point(72, 112)
        Me.t_cs.Name = "t_cs"
        Me.t_cs.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cs.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cs.Properties.Appearance.Options.UseBackColor = True
        Me.t_cs.Properties.Appearance.Options.UseFont = True
        Me.t_cs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_cs.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_cs.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cs.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cs.Size = New System.Drawing.Size(80, 20)
        Me.t_cs.TabIndex = 40
        '
        't_paytype
        '
        Me.t_paytype.EditValue = ""
        Me.t_paytype.Location = New System.Drawing.Point(72, 40)
        Me.t_paytype.Name = "t_paytype"
        Me.t_paytype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_paytype.Properties.Appearance.Options.UseFont = True
        Me.t_paytype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_paytype.Properties.Items.AddRange(New Object() {"", "到付", "预付", "月结"})
        Me.t_paytype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_paytype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_paytype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_paytype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_paytype.Size = New System.Drawing.Size(80, 20)
        Me.t_paytype.TabIndex = 22
        '
        't_agent
        '
        Me.t_agent.EditValue = ""
        Me.t_agent.Location = New System.Drawing.Point(72, 88)
        Me.t_agent.Name = "t_agent"
        Me.t_agent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_agent.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_agent.Properties.Appearance.Options.UseBackColor = True
        Me.t_agent.Properties.Appearance.Options.UseFont = True
        Me.t_agent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_agent.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_agent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_agent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_agent.Size = New System.Drawing.Size(80, 20)
        Me.t_agent.TabIndex = 24
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 96)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 16)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "代理公司："
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "业务公司："
        '
        't_sales
        '
        Me.t_sales.EditValue = ""
        Me.t_sales.Location = New System.Drawing.Point(72, 64)
        Me.t_sales.Name = "t_sales"
        Me.t_sales.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_sales.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_sales.Properties.Appearance.Options.UseBackColor = True
        Me.t_sales.Properties.Appearance.Options.UseFont = True
        Me.t_sales.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_sales.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_sales.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_sales.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_sales.Size = New System.Drawing.Size(80, 20)
        Me.t_sales.TabIndex = 23
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "销售人员："
        '
        't_optype
        '
        Me.t_optype.EditValue = ""
        Me.t_optype.Location = New System.Drawing.Point(72, 16)
        Me.t_optype.Name = "t_optype"
        Me.t_optype.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_optype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_optype.Properties.Appearance.Options.UseBackColor = True
        Me.t_optype.Properties.Appearance.Options.UseFont = True
        Me.t_optype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_optype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_optype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_optype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_optype.Size = New System.Drawing.Size(80, 20)
        Me.t_optype.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "付款方式："
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "操作类型："
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl4.Appearance.Options.UseBorderColor = True
        Me.GroupControl4.BackgroundImage = CType(resources.GetObject("GroupControl4.BackgroundImage"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.t_price)
        Me.GroupControl4.Controls.Add(Me.t_calcwt)
        Me.GroupControl4.Controls.Add(Me.t_pcs)
        Me.GroupControl4.Controls.Add(Me.b_price)
        Me.GroupControl4.Controls.Add(Me.t_vol)
        Me.GroupControl4.Controls.Add(Me.t_pricetype)
        Me.GroupControl4.Controls.Add(Me.t_calcvol)
        Me.GroupControl4.Controls.Add(Me.t_cargotype)
        Me.GroupControl4.Controls.Add(Me.l_price)
        Me.GroupControl4.Controls.Add(Me.Label27)
        Me.GroupControl4.Controls.Add(Me.Label26)
        Me.GroupControl4.Controls.Add(Me.t_wt)
        Me.GroupControl4.Controls.Add(Me.Label25)
        Me.GroupControl4.Controls.Add(Me.Label22)
        Me.GroupControl4.Controls.Add(Me.Label20)
        Me.GroupControl4.Controls.Add(Me.t_package)
        Me.GroupControl4.Controls.Add(Me.Label19)
        Me.GroupControl4.Controls.Add(Me.Label17)
        Me.GroupControl4.Controls.Add(Me.t_cargoname)
        Me.GroupControl4.Controls.Add(Me.Label18)
        Me.GroupControl4.Controls.Add(Me.Label24)
        Me.GroupControl4.Location = New System.Drawing.Point(320, 15)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(288, 140)
        Me.GroupControl4.TabIndex = 6
        '
        't_price
        '
        Me.t_price.Location = New System.Drawing.Point(200, 112)
        Me.t_price.Name = "t_price"
        Me.t_price.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_price.Properties.Appearance.Options.UseFont = True
        Me.t_price.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_price.Properties.EditFormat.FormatString = "0.00"
        Me.t_price.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_price.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_price.Properties.NullText = "0.00"
        Me.t_price.Properties.Precision = 2
        Me.t_price.Properties.ShowCloseButton = True
        Me.t_price.Size = New System.Drawing.Size(62, 20)
        Me.t_price.TabIndex = 60
        '
        't_calcwt
        '
        Me.t_calcwt.Location = New System.Drawing.Point(200, 64)
        Me.t_calcwt.Name = "t_calcwt"
        Me.t_calcwt.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_calcwt.Properties.Appearance.Options.UseFont = True
        Me.t_calcwt.Properties.EditFormat.FormatString = "0.00"
        Me.t_calcwt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_calcwt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_calcwt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_calcwt.Properties.NullText = "0"
        Me.t_calcwt.Properties.Precision = 2
        Me.t_calcwt.Properties.ShowCloseButton = True
        Me.t_calcwt.Size = New System.Drawing.Size(80, 20)
        Me.t_calcwt.TabIndex = 15
        '
        't_pcs
        '
        Me.t_pcs.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.t_pcs.Location = New System.Drawing.Point(200, 40)
        Me.t_pcs.Name = "t_pcs"
        Me.t_pcs.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_pcs.Properties.Appearance.Options.UseFont = True
        Me.t_pcs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_pcs.Properties.IsFloatValue = False
        Me.t_pcs.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_pcs.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pcs.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pcs.Properties.Mask.EditMask = "N00"
        Me.t_pcs.Properties.UseCtrlIncrement = False
        Me.t_pcs.Size = New System.Drawing.Size(80, 20)
        Me.t_pcs.TabIndex = 14
        '
        'b_price
        '
        Me.b_price.EditValue = ""
        Me.b_price.Location = New System.Drawing.Point(260, 112)
        Me.b_price.Name = "b_price"
        Me.b_price.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.b_price.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_price.Properties.Appearance.Options.UseBackColor = True
        Me.b_price.Properties.Appearance.Options.UseFont = True
        Me.b_price.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.b_price.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_price.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.b_price.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.b_price.Size = New System.Drawing.Size(20, 20)
        Me.b_price.TabIndex = 59
        '
        't_vol
        '
        Me.t_vol.Location = New System.Drawing.Point(62, 88)
        Me.t_vol.Name = "t_vol"
        Me.t_vol.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_vol.Properties.Appearance.Options.UseFont = True
        Me.t_vol.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_vol.Properties.EditFormat.FormatString = "0.00"
        Me.t_vol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_vol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_vol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_vol.Properties.NullText = "0"
        Me.t_vol.Properties.Precision = 2
        Me.t_vol.Properties.ShowCloseButton = True
        Me.t_vol.Size = New System.Drawing.Size(80, 20)
        Me.t_vol.TabIndex = 17
        '
        't_pricetype
        '
        Me.t_pricetype.EditValue = ""
        Me.t_pricetype.Location = New System.Drawing.Point(62, 112)
        Me.t_pricetype.Name = "t_pricetype"
        Me.t_pricetype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_pricetype.Properties.Appearance.Options.UseFont = True
        Me.t_pricetype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_pricetype.Properties.Items.AddRange(New Object() {"", "重量", "体积", "整车"})
        Me.t_pricetype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_pricetype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pricetype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pricetype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_pricetype.Size = New System.Drawing.Size(80, 20)
        Me.t_pricetype.TabIndex = 19
        '
        't_calcvol
        '
        Me.t_calcvol.Location = New System.Drawing.Point(200, 88)
        Me.t_calcvol.Name = "t_calcvol"
        Me.t_calcvol.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_calcvol.Properties.Appearance.Options.UseFont = True
        Me.t_calcvol.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_calcvol.Properties.EditFormat.FormatString = "0.00"
        Me.t_calcvol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_calcvol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_calcvol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_calcvol.Properties.NullText = "0"
        Me.t_calcvol.Properties.Precision = 2
        Me.t_calcvol.Properties.ShowCloseButton = True
        Me.t_calcvol.Size = New System.Drawing.Size(80, 20)
        Me.t_calcvol.TabIndex = 18
        '
        't_cargotype
        '
        Me.t_cargotype.EditValue = ""
        Me.t_cargotype.Location = New System.Drawing.Point(62, 16)
        Me.t_cargotype.Name = "t_cargotype"
        Me.t_cargotype.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cargotype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cargotype.Properties.Appearance.Options.UseBackColor = True
        Me.t_cargotype.Properties.Appearance.Options.UseFont = True
        Me.t_cargotype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_cargotype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_cargotype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cargotype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cargotype.Size = New System.Drawing.Size(80, 20)
        Me.t_cargotype.TabIndex = 11
        '
        'l_price
        '
        Me.l_price.ForeColor = System.Drawing.Color.Blue
        Me.l_price.Location = New System.Drawing.Point(140, 120)
        Me.l_price.Name = "l_price"
        Me.l_price.Size = New System.Drawing.Size(72, 16)
        Me.l_price.TabIndex = 46
        Me.l_price.Text = "计算运价："
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(4, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "计费方式："
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(140, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "计费体积："
        '
        't_wt
        '
        Me.t_wt.Location = New System.Drawing.Point(62, 64)
        Me.t_wt.Name = "t_wt"
        Me.t_wt.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_wt.Properties.Appearance.Options.UseFont = True
        Me.t_wt.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_wt.Properties.EditFormat.FormatString = "0.00"
        Me.t_wt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_wt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_wt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_wt.Properties.NullText = "0"
        Me.t_wt.Properties.Precision = 2
        Me.t_wt.Properties.ShowCloseButton = True
        Me.t_wt.Size = New System.Drawing.Size(80, 20)
        Me.t_wt.TabIndex = 15
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(140, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "计费重量："
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 16)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "    重量："
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(164, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "件数："
        '
        't_package
        '
        Me.t_package.EditValue = ""
        Me.t_package.Location = New System.Drawing.Point(62, 40)
        Me.t_package.Name = "t_package"
        Me.t_package.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_package.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_package.Properties.Appearance.Options.UseBackColor = True
        Me.t_package.Properties.Appearance.Options.UseFont = True
        Me.t_package.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_package.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_package.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_package.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_package.Size = New System.Drawing.Size(80, 20)
        Me.t_package.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 16)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "    体积："
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(4, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "包装方式："
        '
        't_cargoname
        '
        Me.t_cargoname.EditValue = ""
        Me.t_cargoname.Location = New System.Drawing.Point(200, 16)
        Me.t_cargoname.Name = "t_cargoname"
        Me.t_cargoname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cargoname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cargoname.Properties.Appearance.Options.UseBackColor = True
        Me.t_cargoname.Properties.Appearance.Options.UseFont = True
        Me.t_cargoname.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_cargoname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cargoname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cargoname.Size = New System.Drawing.Size(80, 20)
        Me.t_cargoname.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(140, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "    品名："
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(4, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "货物属性："
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.b_hd)
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Controls.Add(Me.b_opendocuments)
        Me.PanelControl2.Controls.Add(Me.b_email)
        Me.PanelControl2.Controls.Add(Me.b_createexcel)
        Me.PanelControl2.Controls.Add(Me.b_motogo)
        Me.PanelControl2.Controls.Add(Me.b_sign)
        Me.PanelControl2.Controls.Add(Me.b_clear)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 332)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(760, 36)
        Me.PanelControl2.TabIndex = 5
        Me.PanelControl2.Text = "PanelControl2"
        '
        'b_hd
        '
        Me.b_hd.Image = CType(resources.GetObject("b_hd.Image"), System.Drawing.Image)
        Me.b_hd.Location = New System.Drawing.Point(314, 7)
        Me.b_hd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_hd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_hd.LookAndFeel.UseWindowsXPTheme = False
        Me.b_hd.Name = "b_hd"
        Me.b_hd.TabIndex = 19
        Me.b_hd.Text = "回单"
        '
        'l_id
        '
        Me.l_id.BackColor = System.Drawing.Color.Transparent
        Me.l_id.Location = New System.Drawing.Point(-16, 10)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(32, 16)
        Me.l_id.TabIndex = 18
        Me.l_id.Visible = False
        '
        'b_opendocuments
        '
        Me.b_opendocuments.Image = CType(resources.GetObject("b_opendocuments.Image"), System.Drawing.Image)
        Me.b_opendocuments.Location = New System.Drawing.Point(392, 7)
        Me.b_opendocuments.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_opendocuments.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_opendocuments.LookAndFeel.UseWindowsXPTheme = False
        Me.b_opendocuments.Name = "b_opendocuments"
        Me.b_opendocuments.Size = New System.Drawing.Size(104, 23)
        Me.b_opendocuments.TabIndex = 17
        Me.b_opendocuments.Text = "订单文件夹"
        '
        'b_email
        '
        Me.b_email.Image = CType(resources.GetObject("b_email.Image"), System.Drawing.Image)
        Me.b_email.Location = New System.Drawing.Point(584, 7)
        Me.b_email.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_email.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_email.LookAndFeel.UseWindowsXPTheme = False
        Me.b_email.Name = "b_email"
        Me.b_email.Size = New System.Drawing.Size(88, 23)
        Me.b_email.TabIndex = 16
        Me.b_email.Text = "发送表格"
        '
        'b_createexcel
        '
        Me.b_createexcel.Image = CType(resources.GetObject("b_createexcel.Image"), System.Drawing.Image)
        Me.b_createexcel.Location = New System.Drawing.Point(496, 7)
        Me.b_createexcel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_createexcel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_createexcel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_createexcel.Name = "b_createexcel"
        Me.b_createexcel.Size = New System.Drawing.Size(88, 23)
        Me.b_createexcel.TabIndex = 15
        Me.b_createexcel.Text = "打印Excel"
        '
        'b_motogo
        '
        Me.b_motogo.Image = CType(resources.GetObject("b_motogo.Image"), System.Drawing.Image)
        Me.b_motogo.Location = New System.Drawing.Point(164, 7)
        Me.b_motogo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_motogo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_motogo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_motogo.Name = "b_motogo"
        Me.b_motogo.TabIndex = 14
        Me.b_motogo.Text = "发车"
        '
        'b_sign
        '
        Me.b_sign.Image = CType(resources.GetObject("b_sign.Image"), System.Drawing.Image)
        Me.b_sign.Location = New System.Drawing.Point(240, 7)
        Me.b_sign.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_sign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_sign.LookAndFeel.UseWindowsXPTheme = False
        Me.b_sign.Name = "b_sign"
        Me.b_sign.TabIndex = 13
        Me.b_sign.Text = "签收"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(90, 7)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 12
        Me.b_clear.Text = "清空"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(672, 7)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(16, 6)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "保存"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_mlg)
        Me.GroupControl2.Controls.Add(Me.t_takedate)
        Me.GroupControl2.Controls.Add(Me.b_mlg)
        Me.GroupControl2.Controls.Add(Me.s_transportType)
        Me.GroupControl2.Controls.Add(Me.t_custno)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.l_mlg)
        Me.GroupControl2.Controls.Add(Me.t_sendtime)
        Me.GroupControl2.Controls.Add(Me.t_senddate)
        Me.GroupControl2.Controls.Add(Me.t_taketime)
        Me.GroupControl2.Controls.Add(Me.t_dep)
        Me.GroupControl2.Controls.Add(Me.t_des)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.t_orderno)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.Label16)
        Me.GroupControl2.Location = New System.Drawing.Point(8, 15)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(312, 140)
        Me.GroupControl2.TabIndex = 4
        '
        't_mlg
        '
        Me.t_mlg.Location = New System.Drawing.Point(72, 112)
        Me.t_mlg.Name = "t_mlg"
        Me.t_mlg.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mlg.Properties.Appearance.Options.UseFont = True
        Me.t_mlg.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_mlg.Properties.EditFormat.FormatString = "0.00"
        Me.t_mlg.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_mlg.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mlg.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mlg.Properties.NullText = "0"
        Me.t_mlg.Properties.Precision = 2
        Me.t_mlg.Properties.ShowCloseButton = True
        Me.t_mlg.Size = New System.Drawing.Size(62, 20)
        Me.t_mlg.TabIndex = 59
        '
        't_takedate
        '
        Me.t_takedate.EditValue = ""
        Me.t_takedate.Location = New System.Drawing.Point(220, 40)
        Me.t_takedate.Name = "t_takedate"
        Me.t_takedate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_takedate.Properties.Appearance.Options.UseFont = True
        Me.t_takedate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_takedate.Properties.HideSelection = False
        Me.t_takedate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_takedate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_takedate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_takedate.Size = New System.Drawing.Size(84, 20)
        Me.t_takedate.TabIndex = 58
        '
        'b_mlg
        '
        Me.b_mlg.EditValue = ""
        Me.b_mlg.Location = New System.Drawing.Point(132, 112)
        Me.b_mlg.Name = "b_mlg"
        Me.b_mlg.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.b_mlg.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_mlg.Properties.Appearance.Options.UseBackColor = True
        Me.b_mlg.Properties.Appearance.Options.UseFont = True
        Me.b_mlg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.b_mlg.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_mlg.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_mlg.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.b_mlg.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.b_mlg.Size = New System.Drawing.Size(20, 20)
        Me.b_mlg.TabIndex = 57
        '
        's_transportType
        '
        Me.s_transportType.EditValue = ""
        Me.s_transportType.Location = New System.Drawing.Point(72, 40)
        Me.s_transportType.Name = "s_transportType"
        Me.s_transportType.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_transportType.Properties.Appearance.Options.UseFont = True
        Me.s_transportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_transportType.Properties.Items.AddRange(New Object() {"", "国内", "省/市内", "国际运输"})
        Me.s_transportType.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.s_transportType.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_transportType.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_transportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_transportType.Size = New System.Drawing.Size(80, 20)
        Me.s_transportType.TabIndex = 3
        '
        't_custno
        '
        Me.t_custno.EditValue = ""
        Me.t_custno.Location = New System.Drawing.Point(220, 16)
        Me.t_custno.Name = "t_custno"
        Me.t_custno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_custno.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_custno.Properties.Appearance.Options.UseBackColor = True
        Me.t_custno.Properties.Appearance.Options.UseFont = True
        Me.t_custno.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_custno.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_custno.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_custno.Size = New System.Drawing.Size(84, 20)
        Me.t_custno.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(160, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "委托单号："
        '
        'l_mlg
        '
        Me.l_mlg.ForeColor = System.Drawing.Color.Blue
        Me.l_mlg.Location = New System.Drawing.Point(8, 120)
        Me.l_mlg.Name = "l_mlg"
        Me.l_mlg.Size = New System.Drawing.Size(72, 16)
        Me.l_mlg.TabIndex = 24
        Me.l_mlg.Text = "计算里程："
        '
        't_sendtime
        '
        Me.t_sendtime.EditValue = New Date(CType(0, Long))
        Me.t_sendtime.Location = New System.Drawing.Point(220, 112)
        Me.t_sendtime.Name = "t_sendtime"
        Me.t_sendtime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_sendtime.Properties.Appearance.Options.UseFont = True
        Me.t_sendtime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_sendtime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_sendtime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_sendtime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_sendtime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_sendtime.Properties.NullText = "00:00:00"
        Me.t_sendtime.Properties.UseCtrlIncrement = False
        Me.t_sendtime.Size = New System.Drawing.Size(84, 20)
        Me.t_sendtime.TabIndex = 10
        '
        't_senddate
        '
        Me.t_senddate.EditValue = ""
        Me.t_senddate.Location = New System.Drawing.Point(220, 88)
        Me.t_senddate.Name = "t_senddate"
        Me.t_senddate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_senddate.Properties.Appearance.Options.UseFont = True
        Me.t_senddate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_senddate.Properties.HideSelection = False
        Me.t_senddate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_senddate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_senddate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_senddate.Size = New System.Drawing.Size(84, 20)
        Me.t_senddate.TabIndex = 9
        '
        't_taketime
        '
        Me.t_taketime.EditValue = New Date(CType(0, Long))
        Me.t_taketime.Location = New System.Drawing.Point(220, 64)
        Me.t_taketime.Name = "t_taketime"
        Me.t_taketime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_taketime.Properties.Appearance.Options.UseFont = True
        Me.t_taketime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_taketime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_taketime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_taketime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_taketime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_taketime.Properties.NullText = "00:00:00"
        Me.t_taketime.Properties.UseCtrlIncrement = False
        Me.t_taketime.Size = New System.Drawing.Size(84, 20)
        Me.t_taketime.TabIndex = 8
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(72, 88)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_dep.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(80, 20)
        Me.t_dep.TabIndex = 5
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(72, 64)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_des.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(80, 20)
        Me.t_des.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "  始发地："
        '
        't_orderno
        '
        Me.t_orderno.EditValue = ""
        Me.t_orderno.Location = New System.Drawing.Point(72, 16)
        Me.t_orderno.Name = "t_orderno"
        Me.t_orderno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_orderno.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderno.Properties.Appearance.Options.UseBackColor = True
        Me.t_orderno.Properties.Appearance.Options.UseFont = True
        Me.t_orderno.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_orderno.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderno.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderno.Size = New System.Drawing.Size(80, 20)
        Me.t_orderno.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "  目的地："
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(160, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "送达时间："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(160, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "取货时间："
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "运输范围："
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "订单编号："
        '
        'FormOrderInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(776, 567)
        Me.Controls.Add(Me.GroupControl3)
        Me.Name = "FormOrderInfo"
        Me.Text = "订单详细信息"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_other.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_addrb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_addra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_telb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_nameb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_namea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.t_hdcw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_hd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_SignName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motogotime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.t_drivertel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_partyname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_paytype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_optype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.t_price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_calcwt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_pcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b_price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_pricetype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_calcvol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cargotype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_wt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cargoname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_takedate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b_mlg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_custno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_sendtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_senddate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_taketime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
