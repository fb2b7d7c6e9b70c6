Partial Class FormAttemperAnalyze
    Inherits IxteTo.FormCss

#Region "Windows 窗体设计器生成的代码"

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAttemperAnalyze))
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_finishtime1 = New DevExpress.XtraEditors.DateEdit
        Me.t_plantime1 = New DevExpress.XtraEditors.DateEdit
        Me.t_plantime2 = New DevExpress.XtraEditors.DateEdit
        Me.t_finishtime2 = New DevExpress.XtraEditors.DateEdit
        Me.t_starttime2 = New DevExpress.XtraEditors.DateEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_state = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_drivername = New DevExpress.XtraEditors.ButtonEdit
        Me.t_motoNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.t_planNo = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.t_starttime1 = New DevExpress.XtraEditors.DateEdit
        Me.t_dep = New DevExpress.XtraEditors.ButtonEdit
        Me.t_des = New DevExpress.XtraEditors.ButtonEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.t_count = New DevExpress.XtraEditors.CalcEdit
        Me.t_oil = New DevExpress.XtraEditors.CalcEdit
        Me.t_allprice = New DevExpress.XtraEditors.CalcEdit
        Me.t_mlg = New DevExpress.XtraEditors.CalcEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_cost = New DevExpress.XtraEditors.CalcEdit
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_rcalc = New DevExpress.XtraEditors.SimpleButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_finishtime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_plantime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_plantime2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_finishtime2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_starttime2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_state.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_planNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_starttime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.t_count.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_oil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_allprice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_cost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 136)
        Me.Grid.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(664, 320)
        Me.Grid.TabIndex = 145
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV.GridControl = Me.Grid
        Me.GV.GroupPanelText = "车辆已配货物信息"
        Me.GV.Name = "GV"
        Me.GV.OptionsBehavior.Editable = False
        Me.GV.OptionsCustomization.AllowColumnMoving = False
        Me.GV.OptionsCustomization.AllowFilter = False
        Me.GV.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV.OptionsSelection.MultiSelect = True
        Me.GV.OptionsView.ColumnAutoWidth = False
        Me.GV.OptionsView.ShowFooter = True
        Me.GV.OptionsView.ShowGroupPanel = False
        Me.GV.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.b_clear)
        Me.GroupBox1.Controls.Add(Me.b_quit)
        Me.GroupBox1.Controls.Add(Me.b_search)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(664, 48)
        Me.GroupBox1.TabIndex = 146
        Me.GroupBox1.TabStop = False
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(368, 16)
        Me.b_clear.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 11
        Me.b_clear.Text = "清空"
        '
        'b_quit
        '
        Me.b_quit.Image = CType(resources.GetObject("b_quit.Image"), System.Drawing.Image)
        Me.b_quit.Location = New System.Drawing.Point(576, 16)
        Me.b_quit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.TabIndex = 10
        Me.b_quit.Text = "退出"
        '
        'b_search
        '
        Me.b_search.Image = CType(resources.GetObject("b_search.Image"), System.Drawing.Image)
        Me.b_search.Location = New System.Drawing.Point(240, 16)
        Me.b_search.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.TabIndex = 7
        Me.b_search.Text = "查询"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_finishtime1)
        Me.GroupControl2.Controls.Add(Me.t_plantime1)
        Me.GroupControl2.Controls.Add(Me.t_plantime2)
        Me.GroupControl2.Controls.Add(Me.t_finishtime2)
        Me.GroupControl2.Controls.Add(Me.t_starttime2)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.t_state)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.t_drivername)
        Me.GroupControl2.Controls.Add(Me.t_motoNo)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Controls.Add(Me.Label32)
        Me.GroupControl2.Controls.Add(Me.t_planNo)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.t_starttime1)
        Me.GroupControl2.Controls.Add(Me.t_dep)
        Me.GroupControl2.Controls.Add(Me.t_des)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(664, 96)
        Me.GroupControl2.TabIndex = 147
        Me.GroupControl2.Text = "搜索条件"
        '
        't_finishtime1
        '
        Me.t_finishtime1.EditValue = ""
        Me.t_finishtime1.Location = New System.Drawing.Point(440, 64)
        Me.t_finishtime1.Name = "t_finishtime1"
        Me.t_finishtime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime1.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_finishtime1.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_finishtime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime1.Size = New System.Drawing.Size(96, 20)
        Me.t_finishtime1.TabIndex = 8
        '
        't_plantime1
        '
        Me.t_plantime1.EditValue = ""
        Me.t_plantime1.Location = New System.Drawing.Point(440, 16)
        Me.t_plantime1.Name = "t_plantime1"
        Me.t_plantime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_plantime1.Properties.Appearance.Options.UseFont = True
        Me.t_plantime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_plantime1.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_plantime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_plantime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_plantime1.Size = New System.Drawing.Size(96, 20)
        Me.t_plantime1.TabIndex = 4
        '
        't_plantime2
        '
        Me.t_plantime2.EditValue = ""
        Me.t_plantime2.Location = New System.Drawing.Point(552, 16)
        Me.t_plantime2.Name = "t_plantime2"
        Me.t_plantime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_plantime2.Properties.Appearance.Options.UseFont = True
        Me.t_plantime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_plantime2.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_plantime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_plantime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_plantime2.Size = New System.Drawing.Size(96, 20)
        Me.t_plantime2.TabIndex = 5
        '
        't_finishtime2
        '
        Me.t_finishtime2.EditValue = ""
        Me.t_finishtime2.Location = New System.Drawing.Point(552, 64)
        Me.t_finishtime2.Name = "t_finishtime2"
        Me.t_finishtime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime2.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_finishtime2.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_finishtime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime2.Size = New System.Drawing.Size(96, 20)
        Me.t_finishtime2.TabIndex = 9
        '
        't_starttime2
        '
        Me.t_starttime2.EditValue = ""
        Me.t_starttime2.Location = New System.Drawing.Point(552, 40)
        Me.t_starttime2.Name = "t_starttime2"
        Me.t_starttime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime2.Properties.Appearance.Options.UseFont = True
        Me.t_starttime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_starttime2.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_starttime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime2.Size = New System.Drawing.Size(96, 20)
        Me.t_starttime2.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(536, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "——"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(536, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "——"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(376, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "到达时间："
        '
        't_state
        '
        Me.t_state.EditValue = ""
        Me.t_state.Location = New System.Drawing.Point(240, 16)
        Me.t_state.Name = "t_state"
        Me.t_state.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_state.Properties.Appearance.Options.UseFont = True
        Me.t_state.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_state.Properties.Items.AddRange(New Object() {"", "待配载", "已发车", "已到达"})
        Me.t_state.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_state.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_state.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_state.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_state.Size = New System.Drawing.Size(96, 20)
        Me.t_state.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "配载状态："
        '
        't_drivername
        '
        Me.t_drivername.EditValue = ""
        Me.t_drivername.Location = New System.Drawing.Point(72, 64)
        Me.t_drivername.Name = "t_drivername"
        Me.t_drivername.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_drivername.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_drivername.Properties.Appearance.Options.UseBackColor = True
        Me.t_drivername.Properties.Appearance.Options.UseFont = True
        Me.t_drivername.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_drivername.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_drivername.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_drivername.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_drivername.Size = New System.Drawing.Size(80, 20)
        Me.t_drivername.TabIndex = 2
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(72, 40)
        Me.t_motoNo.Name = "t_motoNo"
        Me.t_motoNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_motoNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_motoNo.Properties.Appearance.Options.UseFont = True
        Me.t_motoNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_motoNo.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(80, 20)
        Me.t_motoNo.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(13, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "   司机："
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(20, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 16)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "车牌号："
        '
        't_planNo
        '
        Me.t_planNo.EditValue = ""
        Me.t_planNo.Location = New System.Drawing.Point(72, 16)
        Me.t_planNo.Name = "t_planNo"
        Me.t_planNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_planNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_planNo.Properties.Appearance.Options.UseBackColor = True
        Me.t_planNo.Properties.Appearance.Options.UseFont = True
        Me.t_planNo.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_planNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_planNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_planNo.Size = New System.Drawing.Size(80, 20)
        Me.t_planNo.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "配载编号："
        '
        't_starttime1
        '
        Me.t_starttime1.EditValue = ""
        Me.t_starttime1.Location = New System.Drawing.Point(440, 40)
        Me.t_starttime1.Name = "t_starttime1"
        Me.t_starttime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime1.Properties.Appearance.Options.UseFont = True
        Me.t_starttime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_starttime1.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_starttime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime1.Size = New System.Drawing.Size(96, 20)
        Me.t_starttime1.TabIndex = 6
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(240, 64)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_dep.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(96, 20)
        Me.t_dep.TabIndex = 11
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(240, 40)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_des.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(96, 20)
        Me.t_des.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(176, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "  始发地："
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(176, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "  目的地："
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(376, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "发车时间："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(352, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 23)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "计划发车时间："
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(536, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "——"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.t_count)
        Me.PanelControl1.Controls.Add(Me.t_oil)
        Me.PanelControl1.Controls.Add(Me.t_allprice)
        Me.PanelControl1.Controls.Add(Me.t_mlg)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.Label14)
        Me.PanelControl1.Controls.Add(Me.Label17)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 456)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(664, 88)
        Me.PanelControl1.TabIndex = 148
        Me.PanelControl1.Text = "PanelControl1"
        '
        't_count
        '
        Me.t_count.Location = New System.Drawing.Point(248, 16)
        Me.t_count.Name = "t_count"
        Me.t_count.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_count.Properties.Appearance.Options.UseFont = True
        Me.t_count.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_count.Properties.EditFormat.FormatString = "0.00"
        Me.t_count.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_count.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_count.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_count.Properties.NullText = "0"
        Me.t_count.Properties.Precision = 2
        Me.t_count.Properties.ShowCloseButton = True
        Me.t_count.Size = New System.Drawing.Size(104, 20)
        Me.t_count.TabIndex = 32
        '
        't_oil
        '
        Me.t_oil.Location = New System.Drawing.Point(448, 48)
        Me.t_oil.Name = "t_oil"
        Me.t_oil.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_oil.Properties.Appearance.Options.UseFont = True
        Me.t_oil.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_oil.Properties.EditFormat.FormatString = "0.00"
        Me.t_oil.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_oil.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_oil.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_oil.Properties.NullText = "0"
        Me.t_oil.Properties.Precision = 2
        Me.t_oil.Properties.ShowCloseButton = True
        Me.t_oil.Size = New System.Drawing.Size(104, 20)
        Me.t_oil.TabIndex = 31
        '
        't_allprice
        '
        Me.t_allprice.Location = New System.Drawing.Point(248, 48)
        Me.t_allprice.Name = "t_allprice"
        Me.t_allprice.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_allprice.Properties.Appearance.Options.UseFont = True
        Me.t_allprice.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_allprice.Properties.EditFormat.FormatString = "0.00"
        Me.t_allprice.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_allprice.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_allprice.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_allprice.Properties.NullText = "0"
        Me.t_allprice.Properties.Precision = 2
        Me.t_allprice.Properties.ShowCloseButton = True
        Me.t_allprice.Size = New System.Drawing.Size(104, 20)
        Me.t_allprice.TabIndex = 29
        '
        't_mlg
        '
        Me.t_mlg.Location = New System.Drawing.Point(448, 16)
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
        Me.t_mlg.Size = New System.Drawing.Size(104, 20)
        Me.t_mlg.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(386, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "   油耗："
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_cost)
        Me.GroupControl1.Controls.Add(Me.b_save)
        Me.GroupControl1.Controls.Add(Me.b_rcalc)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 8)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(152, 80)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "公里油耗成本"
        '
        't_cost
        '
        Me.t_cost.Location = New System.Drawing.Point(8, 24)
        Me.t_cost.Name = "t_cost"
        Me.t_cost.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cost.Properties.Appearance.Options.UseFont = True
        Me.t_cost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_cost.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_cost.Properties.EditFormat.FormatString = "0.00"
        Me.t_cost.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_cost.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cost.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cost.Properties.NullText = "0"
        Me.t_cost.Properties.Precision = 2
        Me.t_cost.Size = New System.Drawing.Size(136, 20)
        Me.t_cost.TabIndex = 18
        '
        'b_save
        '
        Me.b_save.Location = New System.Drawing.Point(80, 48)
        Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(65, 23)
        Me.b_save.TabIndex = 14
        Me.b_save.Text = "保存"
        '
        'b_rcalc
        '
        Me.b_rcalc.Location = New System.Drawing.Point(8, 48)
        Me.b_rcalc.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_rcalc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_rcalc.LookAndFeel.UseWindowsXPTheme = False
        Me.b_rcalc.Name = "b_rcalc"
        Me.b_rcalc.Size = New System.Drawing.Size(65, 23)
        Me.b_rcalc.TabIndex = 13
        Me.b_rcalc.Text = "重新计算"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(392, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "里程数："
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(188, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "总票数："
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(176, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "油耗成本："
        '
        'FormAttemperAnalyze
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(664, 549)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Grid)
        Me.Name = "FormAttemperAnalyze"
        Me.Text = "配载统计"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_finishtime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_plantime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_plantime2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_finishtime2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_starttime2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_state.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_drivername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_planNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_starttime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.t_count.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_oil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_allprice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_cost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl


    Friend WithEvents t_finishtime1 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_plantime1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_plantime2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_finishtime2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_starttime2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_state As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_drivername As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_motoNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents t_planNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents t_starttime1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents t_allprice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_mlg As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents t_cost As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents b_rcalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

    Friend WithEvents t_oil As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_count As DevExpress.XtraEditors.CalcEdit

#End Region


End Class
