<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEasyOrder
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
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

#Region " Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormEasyOrder))
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.t_sales = New DevExpress.XtraEditors.ButtonEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.t_optype = New DevExpress.XtraEditors.ButtonEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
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
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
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
        Me.Label11 = New System.Windows.Forms.Label
        Me.t_agent = New DevExpress.XtraEditors.ButtonEdit
        Me.t_cs = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_optype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_addrb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_addra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_telb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_nameb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_namea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl5.Appearance.Options.UseBorderColor = True
        Me.GroupControl5.Controls.Add(Me.t_cs)
        Me.GroupControl5.Controls.Add(Me.t_agent)
        Me.GroupControl5.Controls.Add(Me.Label11)
        Me.GroupControl5.Controls.Add(Me.t_sales)
        Me.GroupControl5.Controls.Add(Me.Label31)
        Me.GroupControl5.Controls.Add(Me.Label29)
        Me.GroupControl5.Controls.Add(Me.t_optype)
        Me.GroupControl5.Controls.Add(Me.Label23)
        Me.GroupControl5.Location = New System.Drawing.Point(0, 128)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(600, 40)
        Me.GroupControl5.TabIndex = 11
        '
        't_sales
        '
        Me.t_sales.EditValue = ""
        Me.t_sales.Location = New System.Drawing.Point(224, 12)
        Me.t_sales.Name = "t_sales"
        Me.t_sales.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_sales.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_sales.Properties.Appearance.Options.UseBackColor = True
        Me.t_sales.Properties.Appearance.Options.UseFont = True
        Me.t_sales.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_sales.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_sales.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_sales.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_sales.Size = New System.Drawing.Size(80, 20)
        Me.t_sales.TabIndex = 40
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(316, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 16)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "代理公司："
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(160, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "销售人员："
        '
        't_optype
        '
        Me.t_optype.EditValue = ""
        Me.t_optype.Location = New System.Drawing.Point(72, 12)
        Me.t_optype.Name = "t_optype"
        Me.t_optype.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_optype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_optype.Properties.Appearance.Options.UseBackColor = True
        Me.t_optype.Properties.Appearance.Options.UseFont = True
        Me.t_optype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_optype.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_optype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_optype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_optype.Size = New System.Drawing.Size(80, 20)
        Me.t_optype.TabIndex = 21
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(8, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "操作类型："
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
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
        Me.GroupControl1.Location = New System.Drawing.Point(0, 162)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(600, 90)
        Me.GroupControl1.TabIndex = 8
        '
        't_addrb
        '
        Me.t_addrb.EditValue = ""
        Me.t_addrb.Location = New System.Drawing.Point(374, 64)
        Me.t_addrb.Name = "t_addrb"
        Me.t_addrb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_addrb.Properties.Appearance.Options.UseFont = True
        Me.t_addrb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_addrb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_addrb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_addrb.Size = New System.Drawing.Size(218, 20)
        Me.t_addrb.TabIndex = 33
        '
        't_addra
        '
        Me.t_addra.EditValue = ""
        Me.t_addra.Location = New System.Drawing.Point(72, 64)
        Me.t_addra.Name = "t_addra"
        Me.t_addra.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_addra.Properties.Appearance.Options.UseFont = True
        Me.t_addra.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_addra.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_addra.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_addra.Size = New System.Drawing.Size(232, 20)
        Me.t_addra.TabIndex = 29
        '
        't_telb
        '
        Me.t_telb.EditValue = ""
        Me.t_telb.Location = New System.Drawing.Point(512, 40)
        Me.t_telb.Name = "t_telb"
        Me.t_telb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_telb.Properties.Appearance.Options.UseFont = True
        Me.t_telb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_telb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_telb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_telb.Size = New System.Drawing.Size(80, 20)
        Me.t_telb.TabIndex = 32
        '
        't_nameb
        '
        Me.t_nameb.EditValue = ""
        Me.t_nameb.Location = New System.Drawing.Point(374, 40)
        Me.t_nameb.Name = "t_nameb"
        Me.t_nameb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_nameb.Properties.Appearance.Options.UseFont = True
        Me.t_nameb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_nameb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_nameb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_nameb.Size = New System.Drawing.Size(82, 20)
        Me.t_nameb.TabIndex = 31
        '
        't_tela
        '
        Me.t_tela.EditValue = ""
        Me.t_tela.Location = New System.Drawing.Point(216, 40)
        Me.t_tela.Name = "t_tela"
        Me.t_tela.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tela.Properties.Appearance.Options.UseFont = True
        Me.t_tela.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_tela.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tela.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tela.Size = New System.Drawing.Size(88, 20)
        Me.t_tela.TabIndex = 28
        '
        't_namea
        '
        Me.t_namea.EditValue = ""
        Me.t_namea.Location = New System.Drawing.Point(72, 40)
        Me.t_namea.Name = "t_namea"
        Me.t_namea.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_namea.Properties.Appearance.Options.UseFont = True
        Me.t_namea.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_namea.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_namea.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_namea.Size = New System.Drawing.Size(80, 20)
        Me.t_namea.TabIndex = 27
        '
        't_consignee
        '
        Me.t_consignee.EditValue = ""
        Me.t_consignee.Location = New System.Drawing.Point(374, 16)
        Me.t_consignee.Name = "t_consignee"
        Me.t_consignee.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_consignee.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_consignee.Properties.Appearance.Options.UseBackColor = True
        Me.t_consignee.Properties.Appearance.Options.UseFont = True
        Me.t_consignee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_consignee.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_consignee.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignee.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignee.Size = New System.Drawing.Size(218, 20)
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
        Me.t_consignor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_consignor.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_consignor.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignor.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignor.Size = New System.Drawing.Size(232, 20)
        Me.t_consignor.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(160, 48)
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
        Me.Label7.Location = New System.Drawing.Point(328, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "收货人："
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(316, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "收货地址："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(316, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "收货客户："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(454, 48)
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
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.b_clear)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 253)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(600, 36)
        Me.PanelControl2.TabIndex = 12
        Me.PanelControl2.Text = "PanelControl2"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(304, 7)
        Me.b_clear.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 12
        Me.b_clear.Text = "清空"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(512, 6)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(208, 6)
        Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.GroupControl2.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(312, 140)
        Me.GroupControl2.TabIndex = 13
        '
        't_mlg
        '
        Me.t_mlg.Location = New System.Drawing.Point(72, 112)
        Me.t_mlg.Name = "t_mlg"
        Me.t_mlg.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mlg.Properties.Appearance.Options.UseFont = True
        Me.t_mlg.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_mlg.Properties.EditFormat.FormatString = "0.00"
        Me.t_mlg.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_takedate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.b_mlg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.b_mlg.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_mlg.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_mlg.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.b_mlg.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.s_transportType.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.s_transportType.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_transportType.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_transportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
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
        Me.t_custno.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_sendtime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_sendtime.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_senddate.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_taketime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_taketime.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_dep.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_des.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_orderno.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.GroupControl4.Location = New System.Drawing.Point(312, -6)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(288, 140)
        Me.GroupControl4.TabIndex = 14
        '
        't_price
        '
        Me.t_price.Location = New System.Drawing.Point(200, 112)
        Me.t_price.Name = "t_price"
        Me.t_price.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_price.Properties.Appearance.Options.UseFont = True
        Me.t_price.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_price.Properties.EditFormat.FormatString = "0.00"
        Me.t_price.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_calcwt.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_pcs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_pcs.Properties.IsFloatValue = False
        Me.t_pcs.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.b_price.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.b_price.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_price.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.b_price.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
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
        Me.t_vol.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_pricetype.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_pricetype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pricetype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pricetype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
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
        Me.t_calcvol.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_cargotype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_cargotype.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_wt.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_package.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_package.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        Me.t_cargoname.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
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
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(452, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "直接客户："
        '
        't_agent
        '
        Me.t_agent.EditValue = ""
        Me.t_agent.Location = New System.Drawing.Point(374, 10)
        Me.t_agent.Name = "t_agent"
        Me.t_agent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_agent.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_agent.Properties.Appearance.Options.UseBackColor = True
        Me.t_agent.Properties.Appearance.Options.UseFont = True
        Me.t_agent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_agent.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_agent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_agent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_agent.Size = New System.Drawing.Size(80, 20)
        Me.t_agent.TabIndex = 48
        '
        't_cs
        '
        Me.t_cs.EditValue = ""
        Me.t_cs.Location = New System.Drawing.Point(512, 10)
        Me.t_cs.Name = "t_cs"
        Me.t_cs.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cs.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cs.Properties.Appearance.Options.UseBackColor = True
        Me.t_cs.Properties.Appearance.Options.UseFont = True
        Me.t_cs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_cs.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_cs.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cs.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cs.Size = New System.Drawing.Size(80, 20)
        Me.t_cs.TabIndex = 49
        '
        'FormEasyOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(600, 289)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormEasyOrder"
        Me.Text = "快速录单"
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_optype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_addrb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_addra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_telb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_nameb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_namea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents t_optype As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_addrb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_addra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_telb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_nameb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_tela As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_namea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_consignee As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_consignor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_sales As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_mlg As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_takedate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents b_mlg As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents s_transportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_custno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents l_mlg As System.Windows.Forms.Label
    Friend WithEvents t_sendtime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_senddate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_taketime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t_orderno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_price As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_calcwt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_pcs As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents b_price As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_vol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_pricetype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_calcvol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_cargotype As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents l_price As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents t_wt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents t_package As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents t_cargoname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents t_agent As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_cs As DevExpress.XtraEditors.ButtonEdit
End Class
