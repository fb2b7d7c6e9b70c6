<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttemperInfo
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents t_planNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents b_finish As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_Start As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents t_motoNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_driver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_state As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_des As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_finishtime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_starttime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_plantime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_retinue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_dep As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_loadwt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_loadvol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mlg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_oil As DevExpress.XtraEditors.TextEdit
    Friend WithEvents b_addTrack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_subTrack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_refurbish2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_searchorder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_refurbish1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_Edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Track As DevExpress.XtraTab.XtraTabPage
    'Windows 窗体设计器需要以下过程
    '可以使用窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AttemperInfo))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_loadvol = New DevExpress.XtraEditors.TextEdit
        Me.t_loadwt = New DevExpress.XtraEditors.TextEdit
        Me.t_dep = New DevExpress.XtraEditors.TextEdit
        Me.t_des = New DevExpress.XtraEditors.TextEdit
        Me.t_finishtime = New DevExpress.XtraEditors.TextEdit
        Me.t_starttime = New DevExpress.XtraEditors.TextEdit
        Me.t_plantime = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_state = New DevExpress.XtraEditors.TextEdit
        Me.t_driver = New DevExpress.XtraEditors.TextEdit
        Me.t_motoNo = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.t_planNo = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.t_retinue = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_mlg = New DevExpress.XtraEditors.TextEdit
        Me.t_oil = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.b_refurbish1 = New DevExpress.XtraEditors.SimpleButton
        Me.b_searchorder = New DevExpress.XtraEditors.SimpleButton
        Me.Grid1 = New DevExpress.XtraGrid.GridControl
        Me.GV1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Track = New DevExpress.XtraTab.XtraTabPage
        Me.b_Edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_refurbish2 = New DevExpress.XtraEditors.SimpleButton
        Me.b_subTrack = New DevExpress.XtraEditors.SimpleButton
        Me.b_addTrack = New DevExpress.XtraEditors.SimpleButton
        Me.Grid2 = New DevExpress.XtraGrid.GridControl
        Me.GV2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_id = New System.Windows.Forms.Label
        Me.b_finish = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.b_Start = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_loadvol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_loadwt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_finishtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_starttime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_plantime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_state.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_driver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_planNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_retinue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_oil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Track.SuspendLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_loadvol)
        Me.GroupControl2.Controls.Add(Me.t_loadwt)
        Me.GroupControl2.Controls.Add(Me.t_dep)
        Me.GroupControl2.Controls.Add(Me.t_des)
        Me.GroupControl2.Controls.Add(Me.t_finishtime)
        Me.GroupControl2.Controls.Add(Me.t_starttime)
        Me.GroupControl2.Controls.Add(Me.t_plantime)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.t_state)
        Me.GroupControl2.Controls.Add(Me.t_driver)
        Me.GroupControl2.Controls.Add(Me.t_motoNo)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Controls.Add(Me.Label32)
        Me.GroupControl2.Controls.Add(Me.t_planNo)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.t_retinue)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.t_mlg)
        Me.GroupControl2.Controls.Add(Me.t_oil)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(664, 120)
        Me.GroupControl2.TabIndex = 7
        '
        't_loadvol
        '
        Me.t_loadvol.EditValue = ""
        Me.t_loadvol.Location = New System.Drawing.Point(568, 40)
        Me.t_loadvol.Name = "t_loadvol"
        Me.t_loadvol.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_loadvol.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_loadvol.Properties.Appearance.Options.UseBackColor = True
        Me.t_loadvol.Properties.Appearance.Options.UseFont = True
        Me.t_loadvol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_loadvol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadvol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadvol.Size = New System.Drawing.Size(80, 20)
        Me.t_loadvol.TabIndex = 84
        '
        't_loadwt
        '
        Me.t_loadwt.EditValue = ""
        Me.t_loadwt.Location = New System.Drawing.Point(416, 40)
        Me.t_loadwt.Name = "t_loadwt"
        Me.t_loadwt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_loadwt.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_loadwt.Properties.Appearance.Options.UseBackColor = True
        Me.t_loadwt.Properties.Appearance.Options.UseFont = True
        Me.t_loadwt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_loadwt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadwt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadwt.Size = New System.Drawing.Size(80, 20)
        Me.t_loadwt.TabIndex = 83
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(256, 40)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(80, 20)
        Me.t_dep.TabIndex = 82
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(96, 40)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(80, 20)
        Me.t_des.TabIndex = 81
        '
        't_finishtime
        '
        Me.t_finishtime.EditValue = ""
        Me.t_finishtime.Location = New System.Drawing.Point(416, 64)
        Me.t_finishtime.Name = "t_finishtime"
        Me.t_finishtime.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_finishtime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime.Properties.Appearance.Options.UseBackColor = True
        Me.t_finishtime.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_finishtime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime.Size = New System.Drawing.Size(80, 20)
        Me.t_finishtime.TabIndex = 80
        '
        't_starttime
        '
        Me.t_starttime.EditValue = ""
        Me.t_starttime.Location = New System.Drawing.Point(256, 64)
        Me.t_starttime.Name = "t_starttime"
        Me.t_starttime.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_starttime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime.Properties.Appearance.Options.UseBackColor = True
        Me.t_starttime.Properties.Appearance.Options.UseFont = True
        Me.t_starttime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_starttime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime.Size = New System.Drawing.Size(80, 20)
        Me.t_starttime.TabIndex = 79
        '
        't_plantime
        '
        Me.t_plantime.EditValue = ""
        Me.t_plantime.Location = New System.Drawing.Point(96, 64)
        Me.t_plantime.Name = "t_plantime"
        Me.t_plantime.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_plantime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_plantime.Properties.Appearance.Options.UseBackColor = True
        Me.t_plantime.Properties.Appearance.Options.UseFont = True
        Me.t_plantime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_plantime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_plantime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_plantime.Size = New System.Drawing.Size(80, 20)
        Me.t_plantime.TabIndex = 77
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(344, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "承载重量："
        '
        't_state
        '
        Me.t_state.EditValue = ""
        Me.t_state.Enabled = False
        Me.t_state.Location = New System.Drawing.Point(568, 64)
        Me.t_state.Name = "t_state"
        Me.t_state.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_state.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_state.Properties.Appearance.Options.UseBackColor = True
        Me.t_state.Properties.Appearance.Options.UseFont = True
        Me.t_state.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_state.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_state.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_state.Size = New System.Drawing.Size(80, 20)
        Me.t_state.TabIndex = 76
        '
        't_driver
        '
        Me.t_driver.EditValue = ""
        Me.t_driver.Location = New System.Drawing.Point(416, 16)
        Me.t_driver.Name = "t_driver"
        Me.t_driver.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_driver.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_driver.Properties.Appearance.Options.UseBackColor = True
        Me.t_driver.Properties.Appearance.Options.UseFont = True
        Me.t_driver.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_driver.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_driver.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_driver.Size = New System.Drawing.Size(80, 20)
        Me.t_driver.TabIndex = 75
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(256, 16)
        Me.t_motoNo.Name = "t_motoNo"
        Me.t_motoNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_motoNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_motoNo.Properties.Appearance.Options.UseFont = True
        Me.t_motoNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(80, 20)
        Me.t_motoNo.TabIndex = 74
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(344, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "到达时间："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(504, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "配载状态："
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(344, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "司    机："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(184, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "车 牌 号："
        '
        't_planNo
        '
        Me.t_planNo.EditValue = ""
        Me.t_planNo.Location = New System.Drawing.Point(96, 16)
        Me.t_planNo.Name = "t_planNo"
        Me.t_planNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_planNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_planNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_planNo.Properties.Appearance.Options.UseFont = True
        Me.t_planNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_planNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_planNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_planNo.Size = New System.Drawing.Size(80, 20)
        Me.t_planNo.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "配 载 编 号："
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = " 始  发  地："
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(184, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "目 的 地："
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(184, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "发车时间："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "计划发车时间："
        '
        't_retinue
        '
        Me.t_retinue.EditValue = ""
        Me.t_retinue.Location = New System.Drawing.Point(568, 16)
        Me.t_retinue.Name = "t_retinue"
        Me.t_retinue.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_retinue.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_retinue.Properties.Appearance.Options.UseBackColor = True
        Me.t_retinue.Properties.Appearance.Options.UseFont = True
        Me.t_retinue.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_retinue.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_retinue.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_retinue.Size = New System.Drawing.Size(80, 20)
        Me.t_retinue.TabIndex = 75
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(504, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "承载体积："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(504, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "随行人员："
        '
        't_mlg
        '
        Me.t_mlg.EditValue = ""
        Me.t_mlg.Location = New System.Drawing.Point(96, 88)
        Me.t_mlg.Name = "t_mlg"
        Me.t_mlg.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_mlg.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mlg.Properties.Appearance.Options.UseBackColor = True
        Me.t_mlg.Properties.Appearance.Options.UseFont = True
        Me.t_mlg.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mlg.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mlg.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mlg.Size = New System.Drawing.Size(80, 20)
        Me.t_mlg.TabIndex = 80
        '
        't_oil
        '
        Me.t_oil.EditValue = ""
        Me.t_oil.Location = New System.Drawing.Point(256, 88)
        Me.t_oil.Name = "t_oil"
        Me.t_oil.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_oil.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_oil.Properties.Appearance.Options.UseBackColor = True
        Me.t_oil.Properties.Appearance.Options.UseFont = True
        Me.t_oil.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_oil.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_oil.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_oil.Size = New System.Drawing.Size(80, 20)
        Me.t_oil.TabIndex = 76
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = " 里  程  数："
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(184, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "油    耗："
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 168)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(664, 216)
        Me.XtraTabControl1.TabIndex = 8
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.Track})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.b_refurbish1)
        Me.XtraTabPage1.Controls.Add(Me.b_searchorder)
        Me.XtraTabPage1.Controls.Add(Me.Grid1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(658, 189)
        Me.XtraTabPage1.Text = "已配货物信息"
        '
        'b_refurbish1
        '
        Me.b_refurbish1.Image = CType(resources.GetObject("b_refurbish1.Image"), System.Drawing.Image)
        Me.b_refurbish1.Location = New System.Drawing.Point(560, 72)
        Me.b_refurbish1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_refurbish1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_refurbish1.LookAndFeel.UseWindowsXPTheme = False
        Me.b_refurbish1.Name = "b_refurbish1"
        Me.b_refurbish1.Size = New System.Drawing.Size(88, 23)
        Me.b_refurbish1.TabIndex = 146
        Me.b_refurbish1.Text = "刷新信息"
        '
        'b_searchorder
        '
        Me.b_searchorder.Image = CType(resources.GetObject("b_searchorder.Image"), System.Drawing.Image)
        Me.b_searchorder.Location = New System.Drawing.Point(560, 40)
        Me.b_searchorder.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_searchorder.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_searchorder.LookAndFeel.UseWindowsXPTheme = False
        Me.b_searchorder.Name = "b_searchorder"
        Me.b_searchorder.Size = New System.Drawing.Size(88, 23)
        Me.b_searchorder.TabIndex = 145
        Me.b_searchorder.Text = "查看订单"
        '
        'Grid1
        '
        Me.Grid1.EmbeddedNavigator.Name = ""
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Grid1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid1.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid1.MainView = Me.GV1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(552, 192)
        Me.Grid1.TabIndex = 144
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV1})
        '
        'GV1
        '
        Me.GV1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GV1.GridControl = Me.Grid1
        Me.GV1.GroupPanelText = "车辆已配货物信息"
        Me.GV1.Name = "GV1"
        Me.GV1.OptionsBehavior.Editable = False
        Me.GV1.OptionsCustomization.AllowColumnMoving = False
        Me.GV1.OptionsCustomization.AllowFilter = False
        Me.GV1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV1.OptionsSelection.MultiSelect = True
        Me.GV1.OptionsView.ColumnAutoWidth = False
        Me.GV1.OptionsView.ShowFooter = True
        Me.GV1.OptionsView.ShowGroupPanel = False
        Me.GV1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        '
        'Track
        '
        Me.Track.Controls.Add(Me.b_Edit)
        Me.Track.Controls.Add(Me.b_refurbish2)
        Me.Track.Controls.Add(Me.b_subTrack)
        Me.Track.Controls.Add(Me.b_addTrack)
        Me.Track.Controls.Add(Me.Grid2)
        Me.Track.Name = "Track"
        Me.Track.Size = New System.Drawing.Size(658, 189)
        Me.Track.Text = "跟踪信息"
        '
        'b_Edit
        '
        Me.b_Edit.Image = CType(resources.GetObject("b_Edit.Image"), System.Drawing.Image)
        Me.b_Edit.Location = New System.Drawing.Point(544, 120)
        Me.b_Edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_Edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Edit.Name = "b_Edit"
        Me.b_Edit.Size = New System.Drawing.Size(112, 23)
        Me.b_Edit.TabIndex = 149
        Me.b_Edit.Text = "查看详细信息"
        '
        'b_refurbish2
        '
        Me.b_refurbish2.Image = CType(resources.GetObject("b_refurbish2.Image"), System.Drawing.Image)
        Me.b_refurbish2.Location = New System.Drawing.Point(544, 88)
        Me.b_refurbish2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_refurbish2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_refurbish2.LookAndFeel.UseWindowsXPTheme = False
        Me.b_refurbish2.Name = "b_refurbish2"
        Me.b_refurbish2.Size = New System.Drawing.Size(112, 23)
        Me.b_refurbish2.TabIndex = 148
        Me.b_refurbish2.Text = "查询跟踪信息"
        '
        'b_subTrack
        '
        Me.b_subTrack.Image = CType(resources.GetObject("b_subTrack.Image"), System.Drawing.Image)
        Me.b_subTrack.Location = New System.Drawing.Point(544, 56)
        Me.b_subTrack.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_subTrack.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_subTrack.LookAndFeel.UseWindowsXPTheme = False
        Me.b_subTrack.Name = "b_subTrack"
        Me.b_subTrack.Size = New System.Drawing.Size(112, 23)
        Me.b_subTrack.TabIndex = 147
        Me.b_subTrack.Text = "删除跟踪信息"
        '
        'b_addTrack
        '
        Me.b_addTrack.Image = CType(resources.GetObject("b_addTrack.Image"), System.Drawing.Image)
        Me.b_addTrack.Location = New System.Drawing.Point(544, 24)
        Me.b_addTrack.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_addTrack.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addTrack.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addTrack.Name = "b_addTrack"
        Me.b_addTrack.Size = New System.Drawing.Size(112, 23)
        Me.b_addTrack.TabIndex = 146
        Me.b_addTrack.Text = "添加跟踪信息"
        '
        'Grid2
        '
        Me.Grid2.EmbeddedNavigator.Name = ""
        Me.Grid2.Location = New System.Drawing.Point(0, 0)
        Me.Grid2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Grid2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid2.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid2.MainView = Me.GV2
        Me.Grid2.Name = "Grid2"
        Me.Grid2.Size = New System.Drawing.Size(536, 192)
        Me.Grid2.TabIndex = 145
        Me.Grid2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV2})
        '
        'GV2
        '
        Me.GV2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GV2.GridControl = Me.Grid2
        Me.GV2.GroupPanelText = "车辆已配货物信息"
        Me.GV2.Name = "GV2"
        Me.GV2.OptionsBehavior.Editable = False
        Me.GV2.OptionsCustomization.AllowColumnMoving = False
        Me.GV2.OptionsCustomization.AllowFilter = False
        Me.GV2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV2.OptionsSelection.MultiSelect = True
        Me.GV2.OptionsView.ColumnAutoWidth = False
        Me.GV2.OptionsView.ShowGroupPanel = False
        Me.GV2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_id)
        Me.GroupBox1.Controls.Add(Me.b_finish)
        Me.GroupBox1.Controls.Add(Me.b_quit)
        Me.GroupBox1.Controls.Add(Me.b_Start)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(664, 48)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(544, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(32, 16)
        Me.l_id.TabIndex = 16
        Me.l_id.Visible = False
        '
        'b_finish
        '
        Me.b_finish.Image = CType(resources.GetObject("b_finish.Image"), System.Drawing.Image)
        Me.b_finish.Location = New System.Drawing.Point(248, 16)
        Me.b_finish.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_finish.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_finish.LookAndFeel.UseWindowsXPTheme = False
        Me.b_finish.Name = "b_finish"
        Me.b_finish.TabIndex = 15
        Me.b_finish.Text = "送达"
        '
        'b_quit
        '
        Me.b_quit.Image = CType(resources.GetObject("b_quit.Image"), System.Drawing.Image)
        Me.b_quit.Location = New System.Drawing.Point(344, 16)
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.TabIndex = 14
        Me.b_quit.Text = "退出"
        '
        'b_Start
        '
        Me.b_Start.Image = CType(resources.GetObject("b_Start.Image"), System.Drawing.Image)
        Me.b_Start.Location = New System.Drawing.Point(160, 16)
        Me.b_Start.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_Start.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Start.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Start.Name = "b_Start"
        Me.b_Start.TabIndex = 12
        Me.b_Start.Text = "发车"
        '
        'AttemperInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(664, 382)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "AttemperInfo"
        Me.Text = "配载计划信息"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_loadvol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_loadwt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_finishtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_starttime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_plantime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_state.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_driver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_planNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_retinue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_oil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Track.ResumeLayout(False)
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
