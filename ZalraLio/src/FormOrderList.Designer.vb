Partial Class FormOrderList
    Inherits IxteTo.FormCss

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_custno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents t_dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t_orderno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents t_consignee As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_drivername As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_motoNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents t_consignor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents b_TodayOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_orderstate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TimeEdit1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_sendtimea As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_sendtimeb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_inptdateb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_taketimeb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_taketimea As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_inptdatea As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_agent As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_sales As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents b_addtrace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_motogo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_sign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_cs As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents b_hd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_hdcw As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_hdstate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_other As DevExpress.XtraEditors.ButtonEdit

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormOrderList))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_other = New DevExpress.XtraEditors.ButtonEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_hdstate = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_inptdatea = New DevExpress.XtraEditors.DateEdit
        Me.t_taketimea = New DevExpress.XtraEditors.DateEdit
        Me.t_taketimeb = New DevExpress.XtraEditors.DateEdit
        Me.t_inptdateb = New DevExpress.XtraEditors.DateEdit
        Me.t_sendtimeb = New DevExpress.XtraEditors.DateEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_agent = New DevExpress.XtraEditors.ButtonEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_orderstate = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_drivername = New DevExpress.XtraEditors.ButtonEdit
        Me.t_motoNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.t_consignee = New DevExpress.XtraEditors.ButtonEdit
        Me.t_consignor = New DevExpress.XtraEditors.ButtonEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_sales = New DevExpress.XtraEditors.ButtonEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.t_cs = New DevExpress.XtraEditors.ButtonEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.t_custno = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.t_sendtimea = New DevExpress.XtraEditors.DateEdit
        Me.t_dep = New DevExpress.XtraEditors.ButtonEdit
        Me.t_des = New DevExpress.XtraEditors.ButtonEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_orderno = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.b_TodayOrder = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit
        Me.TimeEdit1 = New DevExpress.XtraEditors.TimeEdit
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.b_hdcw = New DevExpress.XtraEditors.SimpleButton
        Me.b_hd = New DevExpress.XtraEditors.SimpleButton
        Me.t_motogo = New DevExpress.XtraEditors.SimpleButton
        Me.b_sign = New DevExpress.XtraEditors.SimpleButton
        Me.b_addtrace = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_other.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_hdstate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdatea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_taketimea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_taketimeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdateb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_sendtimeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_custno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_sendtimea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_other)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.t_hdstate)
        Me.GroupControl2.Controls.Add(Me.t_inptdatea)
        Me.GroupControl2.Controls.Add(Me.t_taketimea)
        Me.GroupControl2.Controls.Add(Me.t_taketimeb)
        Me.GroupControl2.Controls.Add(Me.t_inptdateb)
        Me.GroupControl2.Controls.Add(Me.t_sendtimeb)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.t_agent)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.t_orderstate)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.t_drivername)
        Me.GroupControl2.Controls.Add(Me.t_motoNo)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Controls.Add(Me.Label32)
        Me.GroupControl2.Controls.Add(Me.t_consignee)
        Me.GroupControl2.Controls.Add(Me.t_consignor)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.t_sales)
        Me.GroupControl2.Controls.Add(Me.Label31)
        Me.GroupControl2.Controls.Add(Me.Label29)
        Me.GroupControl2.Controls.Add(Me.t_cs)
        Me.GroupControl2.Controls.Add(Me.Label21)
        Me.GroupControl2.Controls.Add(Me.Label23)
        Me.GroupControl2.Controls.Add(Me.t_custno)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.t_sendtimea)
        Me.GroupControl2.Controls.Add(Me.t_dep)
        Me.GroupControl2.Controls.Add(Me.t_des)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.t_orderno)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.Label16)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(784, 120)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "搜索条件"
        '
        't_other
        '
        Me.t_other.EditValue = ""
        Me.t_other.Location = New System.Drawing.Point(696, 64)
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
        Me.t_other.TabIndex = 74
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(632, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 16)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "其他客户"
        '
        't_hdstate
        '
        Me.t_hdstate.EditValue = ""
        Me.t_hdstate.Location = New System.Drawing.Point(224, 88)
        Me.t_hdstate.Name = "t_hdstate"
        Me.t_hdstate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_hdstate.Properties.Appearance.Options.UseFont = True
        Me.t_hdstate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_hdstate.Properties.Items.AddRange(New Object() {"", "全部已确认", "全部未确认", "操作已确认", "操作未确认", "财务已确认", "财务未确认", "操作已确认财务未确认", "操作未确认财务已确认"})
        Me.t_hdstate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_hdstate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_hdstate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_hdstate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_hdstate.Size = New System.Drawing.Size(96, 20)
        Me.t_hdstate.TabIndex = 72
        '
        't_inptdatea
        '
        Me.t_inptdatea.EditValue = ""
        Me.t_inptdatea.Location = New System.Drawing.Point(224, 64)
        Me.t_inptdatea.Name = "t_inptdatea"
        Me.t_inptdatea.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdatea.Properties.Appearance.Options.UseFont = True
        Me.t_inptdatea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdatea.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptdatea.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdatea.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdatea.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdatea.TabIndex = 71
        '
        't_taketimea
        '
        Me.t_taketimea.EditValue = ""
        Me.t_taketimea.Location = New System.Drawing.Point(224, 16)
        Me.t_taketimea.Name = "t_taketimea"
        Me.t_taketimea.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_taketimea.Properties.Appearance.Options.UseFont = True
        Me.t_taketimea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_taketimea.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_taketimea.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_taketimea.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_taketimea.Size = New System.Drawing.Size(96, 20)
        Me.t_taketimea.TabIndex = 70
        '
        't_taketimeb
        '
        Me.t_taketimeb.EditValue = ""
        Me.t_taketimeb.Location = New System.Drawing.Point(336, 16)
        Me.t_taketimeb.Name = "t_taketimeb"
        Me.t_taketimeb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_taketimeb.Properties.Appearance.Options.UseFont = True
        Me.t_taketimeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_taketimeb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_taketimeb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_taketimeb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_taketimeb.Size = New System.Drawing.Size(96, 20)
        Me.t_taketimeb.TabIndex = 69
        '
        't_inptdateb
        '
        Me.t_inptdateb.EditValue = ""
        Me.t_inptdateb.Location = New System.Drawing.Point(336, 64)
        Me.t_inptdateb.Name = "t_inptdateb"
        Me.t_inptdateb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdateb.Properties.Appearance.Options.UseFont = True
        Me.t_inptdateb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdateb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptdateb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdateb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdateb.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdateb.TabIndex = 68
        '
        't_sendtimeb
        '
        Me.t_sendtimeb.EditValue = ""
        Me.t_sendtimeb.Location = New System.Drawing.Point(336, 40)
        Me.t_sendtimeb.Name = "t_sendtimeb"
        Me.t_sendtimeb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_sendtimeb.Properties.Appearance.Options.UseFont = True
        Me.t_sendtimeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_sendtimeb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_sendtimeb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_sendtimeb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_sendtimeb.Size = New System.Drawing.Size(96, 20)
        Me.t_sendtimeb.TabIndex = 67
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(320, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "——"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(320, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "——"
        '
        't_agent
        '
        Me.t_agent.EditValue = ""
        Me.t_agent.Location = New System.Drawing.Point(696, 40)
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
        Me.t_agent.TabIndex = 63
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(160, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "录单时间："
        '
        't_orderstate
        '
        Me.t_orderstate.EditValue = ""
        Me.t_orderstate.Location = New System.Drawing.Point(504, 64)
        Me.t_orderstate.Name = "t_orderstate"
        Me.t_orderstate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderstate.Properties.Appearance.Options.UseFont = True
        Me.t_orderstate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_orderstate.Properties.Items.AddRange(New Object() {"", "待运输", "已发车", "已签收", "不签收"})
        Me.t_orderstate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_orderstate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderstate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderstate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_orderstate.Size = New System.Drawing.Size(120, 20)
        Me.t_orderstate.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(440, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "订单状态："
        '
        't_drivername
        '
        Me.t_drivername.EditValue = ""
        Me.t_drivername.Location = New System.Drawing.Point(360, 88)
        Me.t_drivername.Name = "t_drivername"
        Me.t_drivername.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivername.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivername.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivername.Properties.Appearance.Options.UseFont = True
        Me.t_drivername.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_drivername.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_drivername.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivername.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivername.Size = New System.Drawing.Size(72, 20)
        Me.t_drivername.TabIndex = 12
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(504, 88)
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
        Me.t_motoNo.TabIndex = 11
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(296, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "    司机："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(440, 96)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "  车牌号："
        '
        't_consignee
        '
        Me.t_consignee.EditValue = ""
        Me.t_consignee.Location = New System.Drawing.Point(504, 40)
        Me.t_consignee.Name = "t_consignee"
        Me.t_consignee.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_consignee.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_consignee.Properties.Appearance.Options.UseBackColor = True
        Me.t_consignee.Properties.Appearance.Options.UseFont = True
        Me.t_consignee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_consignee.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_consignee.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignee.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignee.Size = New System.Drawing.Size(120, 20)
        Me.t_consignee.TabIndex = 10
        '
        't_consignor
        '
        Me.t_consignor.EditValue = ""
        Me.t_consignor.Location = New System.Drawing.Point(504, 16)
        Me.t_consignor.Name = "t_consignor"
        Me.t_consignor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_consignor.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_consignor.Properties.Appearance.Options.UseBackColor = True
        Me.t_consignor.Properties.Appearance.Options.UseFont = True
        Me.t_consignor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_consignor.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_consignor.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_consignor.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_consignor.Size = New System.Drawing.Size(120, 20)
        Me.t_consignor.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(440, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "收货客户："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(440, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "发货客户："
        '
        't_sales
        '
        Me.t_sales.EditValue = ""
        Me.t_sales.Location = New System.Drawing.Point(696, 88)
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
        Me.t_sales.TabIndex = 16
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(632, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(176, 16)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "代理公司："
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(632, 96)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "销售人员："
        '
        't_cs
        '
        Me.t_cs.EditValue = ""
        Me.t_cs.Location = New System.Drawing.Point(696, 16)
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
        Me.t_cs.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(160, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "回单状态："
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(632, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "直接客户："
        '
        't_custno
        '
        Me.t_custno.EditValue = ""
        Me.t_custno.Location = New System.Drawing.Point(72, 40)
        Me.t_custno.Name = "t_custno"
        Me.t_custno.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_custno.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_custno.Properties.Appearance.Options.UseBackColor = True
        Me.t_custno.Properties.Appearance.Options.UseFont = True
        Me.t_custno.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_custno.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_custno.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_custno.Size = New System.Drawing.Size(80, 20)
        Me.t_custno.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "委托单号："
        '
        't_sendtimea
        '
        Me.t_sendtimea.EditValue = ""
        Me.t_sendtimea.Location = New System.Drawing.Point(224, 40)
        Me.t_sendtimea.Name = "t_sendtimea"
        Me.t_sendtimea.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_sendtimea.Properties.Appearance.Options.UseFont = True
        Me.t_sendtimea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_sendtimea.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_sendtimea.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_sendtimea.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_sendtimea.Size = New System.Drawing.Size(96, 20)
        Me.t_sendtimea.TabIndex = 7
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
        Me.t_dep.TabIndex = 4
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
        Me.t_des.TabIndex = 3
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
        Me.Label12.Location = New System.Drawing.Point(160, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "送达时间："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(160, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "取货时间："
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "订单编号："
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(320, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "——"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.b_TodayOrder)
        Me.PanelControl2.Controls.Add(Me.b_edit)
        Me.PanelControl2.Controls.Add(Me.b_search)
        Me.PanelControl2.Controls.Add(Me.b_delete)
        Me.PanelControl2.Controls.Add(Me.b_clear)
        Me.PanelControl2.Controls.Add(Me.b_add)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 120)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(784, 36)
        Me.PanelControl2.TabIndex = 6
        Me.PanelControl2.Text = "PanelControl2"
        '
        'b_TodayOrder
        '
        Me.b_TodayOrder.Image = CType(resources.GetObject("b_TodayOrder.Image"), System.Drawing.Image)
        Me.b_TodayOrder.Location = New System.Drawing.Point(106, 7)
        Me.b_TodayOrder.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_TodayOrder.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_TodayOrder.LookAndFeel.UseWindowsXPTheme = False
        Me.b_TodayOrder.Name = "b_TodayOrder"
        Me.b_TodayOrder.Size = New System.Drawing.Size(112, 23)
        Me.b_TodayOrder.TabIndex = 18
        Me.b_TodayOrder.Text = "今日送达订单"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(464, 7)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.TabIndex = 16
        Me.b_edit.Text = "修改"
        '
        'b_search
        '
        Me.b_search.Image = CType(resources.GetObject("b_search.Image"), System.Drawing.Image)
        Me.b_search.Location = New System.Drawing.Point(224, 7)
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.TabIndex = 15
        Me.b_search.Text = "查询"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(544, 7)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.TabIndex = 13
        Me.b_delete.Text = "删除"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(304, 7)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 12
        Me.b_clear.Text = "清空"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(384, 7)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.TabIndex = 11
        Me.b_add.Text = "新增"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(624, 7)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = New Date(2008, 7, 18, 0, 0, 0, 0)
        Me.DateEdit1.Location = New System.Drawing.Point(688, 48)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Size = New System.Drawing.Size(80, 23)
        Me.DateEdit1.TabIndex = 1
        '
        'TimeEdit1
        '
        Me.TimeEdit1.EditValue = New Date(2008, 7, 18, 0, 0, 0, 0)
        Me.TimeEdit1.Location = New System.Drawing.Point(688, 72)
        Me.TimeEdit1.Name = "TimeEdit1"
        Me.TimeEdit1.Properties.UseCtrlIncrement = False
        Me.TimeEdit1.Size = New System.Drawing.Size(80, 23)
        Me.TimeEdit1.TabIndex = 0
        '
        'Grid
        '
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 156)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(784, 364)
        Me.Grid.TabIndex = 19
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
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.b_hdcw)
        Me.PanelControl1.Controls.Add(Me.b_hd)
        Me.PanelControl1.Controls.Add(Me.t_motogo)
        Me.PanelControl1.Controls.Add(Me.b_sign)
        Me.PanelControl1.Controls.Add(Me.b_addtrace)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 520)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(784, 36)
        Me.PanelControl1.TabIndex = 20
        Me.PanelControl1.Text = "PanelControl1"
        '
        'b_hdcw
        '
        Me.b_hdcw.Image = CType(resources.GetObject("b_hdcw.Image"), System.Drawing.Image)
        Me.b_hdcw.Location = New System.Drawing.Point(536, 7)
        Me.b_hdcw.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_hdcw.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_hdcw.LookAndFeel.UseWindowsXPTheme = False
        Me.b_hdcw.Name = "b_hdcw"
        Me.b_hdcw.Size = New System.Drawing.Size(128, 23)
        Me.b_hdcw.TabIndex = 21
        Me.b_hdcw.Text = "回单确认 (财务)"
        '
        'b_hd
        '
        Me.b_hd.Image = CType(resources.GetObject("b_hd.Image"), System.Drawing.Image)
        Me.b_hd.Location = New System.Drawing.Point(400, 7)
        Me.b_hd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_hd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_hd.LookAndFeel.UseWindowsXPTheme = False
        Me.b_hd.Name = "b_hd"
        Me.b_hd.Size = New System.Drawing.Size(128, 23)
        Me.b_hd.TabIndex = 20
        Me.b_hd.Text = "回单确认 (操作)"
        '
        't_motogo
        '
        Me.t_motogo.Image = CType(resources.GetObject("t_motogo.Image"), System.Drawing.Image)
        Me.t_motogo.Location = New System.Drawing.Point(112, 7)
        Me.t_motogo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_motogo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motogo.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motogo.Name = "t_motogo"
        Me.t_motogo.TabIndex = 18
        Me.t_motogo.Text = "发车"
        '
        'b_sign
        '
        Me.b_sign.Image = CType(resources.GetObject("b_sign.Image"), System.Drawing.Image)
        Me.b_sign.Location = New System.Drawing.Point(192, 7)
        Me.b_sign.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_sign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_sign.LookAndFeel.UseWindowsXPTheme = False
        Me.b_sign.Name = "b_sign"
        Me.b_sign.TabIndex = 17
        Me.b_sign.Text = "签收"
        '
        'b_addtrace
        '
        Me.b_addtrace.Image = CType(resources.GetObject("b_addtrace.Image"), System.Drawing.Image)
        Me.b_addtrace.Location = New System.Drawing.Point(272, 7)
        Me.b_addtrace.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addtrace.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addtrace.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addtrace.Name = "b_addtrace"
        Me.b_addtrace.Size = New System.Drawing.Size(120, 23)
        Me.b_addtrace.TabIndex = 15
        Me.b_addtrace.Text = "添加订单跟踪"
        '
        'FormOrderList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(784, 555)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "FormOrderList"
        Me.Text = "订单管理"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_other.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_hdstate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdatea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_taketimea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_taketimeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdateb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_sendtimeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_agent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderstate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_consignor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_sales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_custno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_sendtimea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
