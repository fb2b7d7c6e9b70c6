<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormAttemperTraceAdm
    Inherits IxteTo.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents b_vieworderinfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAttemperTraceAdm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_vieworderinfo = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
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
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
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
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.b_vieworderinfo)
        Me.GroupBox1.Controls.Add(Me.b_exit)
        Me.GroupBox1.Controls.Add(Me.b_edit)
        Me.GroupBox1.Controls.Add(Me.b_search)
        Me.GroupBox1.Controls.Add(Me.b_delete)
        Me.GroupBox1.Controls.Add(Me.b_clear)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 48)
        Me.GroupBox1.TabIndex = 146
        Me.GroupBox1.TabStop = False
        '
        'b_vieworderinfo
        '
        Me.b_vieworderinfo.Image = CType(resources.GetObject("b_vieworderinfo.Image"), System.Drawing.Image)
        Me.b_vieworderinfo.Location = New System.Drawing.Point(328, 13)
        Me.b_vieworderinfo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_vieworderinfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_vieworderinfo.LookAndFeel.UseWindowsXPTheme = False
        Me.b_vieworderinfo.Name = "b_vieworderinfo"
        Me.b_vieworderinfo.Size = New System.Drawing.Size(112, 23)
        Me.b_vieworderinfo.TabIndex = 24
        Me.b_vieworderinfo.Text = "查看配载信息"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(448, 13)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(64, 23)
        Me.b_exit.TabIndex = 23
        Me.b_exit.Text = "退出"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(168, 13)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.TabIndex = 22
        Me.b_edit.Text = "查看"
        '
        'b_search
        '
        Me.b_search.Image = CType(resources.GetObject("b_search.Image"), System.Drawing.Image)
        Me.b_search.Location = New System.Drawing.Point(8, 13)
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.TabIndex = 21
        Me.b_search.Text = "查询"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(248, 13)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.TabIndex = 20
        Me.b_delete.Text = "删除"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(88, 13)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 19
        Me.b_clear.Text = "清空"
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
        Me.GroupControl2.Size = New System.Drawing.Size(520, 120)
        Me.GroupControl2.TabIndex = 147
        Me.GroupControl2.Text = "搜索条件"
        '
        't_finishtime1
        '
        Me.t_finishtime1.EditValue = ""
        Me.t_finishtime1.Location = New System.Drawing.Point(248, 64)
        Me.t_finishtime1.Name = "t_finishtime1"
        Me.t_finishtime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime1.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_finishtime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_finishtime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime1.Size = New System.Drawing.Size(96, 20)
        Me.t_finishtime1.TabIndex = 8
        '
        't_plantime1
        '
        Me.t_plantime1.EditValue = ""
        Me.t_plantime1.Location = New System.Drawing.Point(248, 16)
        Me.t_plantime1.Name = "t_plantime1"
        Me.t_plantime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_plantime1.Properties.Appearance.Options.UseFont = True
        Me.t_plantime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_plantime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_plantime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_plantime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_plantime1.Size = New System.Drawing.Size(96, 20)
        Me.t_plantime1.TabIndex = 4
        '
        't_plantime2
        '
        Me.t_plantime2.EditValue = ""
        Me.t_plantime2.Location = New System.Drawing.Point(400, 16)
        Me.t_plantime2.Name = "t_plantime2"
        Me.t_plantime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_plantime2.Properties.Appearance.Options.UseFont = True
        Me.t_plantime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_plantime2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_plantime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_plantime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_plantime2.Size = New System.Drawing.Size(96, 20)
        Me.t_plantime2.TabIndex = 5
        '
        't_finishtime2
        '
        Me.t_finishtime2.EditValue = ""
        Me.t_finishtime2.Location = New System.Drawing.Point(400, 64)
        Me.t_finishtime2.Name = "t_finishtime2"
        Me.t_finishtime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_finishtime2.Properties.Appearance.Options.UseFont = True
        Me.t_finishtime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_finishtime2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_finishtime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_finishtime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_finishtime2.Size = New System.Drawing.Size(96, 20)
        Me.t_finishtime2.TabIndex = 9
        '
        't_starttime2
        '
        Me.t_starttime2.EditValue = ""
        Me.t_starttime2.Location = New System.Drawing.Point(400, 40)
        Me.t_starttime2.Name = "t_starttime2"
        Me.t_starttime2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime2.Properties.Appearance.Options.UseFont = True
        Me.t_starttime2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_starttime2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_starttime2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime2.Size = New System.Drawing.Size(96, 20)
        Me.t_starttime2.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(360, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "——"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(360, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "——"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "到达时间："
        '
        't_state
        '
        Me.t_state.EditValue = ""
        Me.t_state.Location = New System.Drawing.Point(72, 88)
        Me.t_state.Name = "t_state"
        Me.t_state.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_state.Properties.Appearance.Options.UseFont = True
        Me.t_state.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_state.Properties.Items.AddRange(New Object() {"", "待配载", "已发车", "已到达"})
        Me.t_state.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_state.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_state.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_state.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_state.Size = New System.Drawing.Size(80, 20)
        Me.t_state.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 96)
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
        Me.t_drivername.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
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
        Me.t_motoNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(80, 20)
        Me.t_motoNo.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(32, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 16)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "司机："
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
        Me.t_planNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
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
        Me.t_starttime1.Location = New System.Drawing.Point(248, 40)
        Me.t_starttime1.Name = "t_starttime1"
        Me.t_starttime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_starttime1.Properties.Appearance.Options.UseFont = True
        Me.t_starttime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_starttime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_starttime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_starttime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_starttime1.Size = New System.Drawing.Size(96, 20)
        Me.t_starttime1.TabIndex = 6
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(400, 88)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_dep.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(96, 20)
        Me.t_dep.TabIndex = 11
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(248, 88)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_des.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(96, 20)
        Me.t_des.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(176, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "  始发地："
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(336, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "  目的地："
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(176, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "发车时间："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(160, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 23)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "计划发车时间："
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(360, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "——"
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 160)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(520, 288)
        Me.Grid.TabIndex = 148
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
        'FormAttemperTraceAdm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 449)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormAttemperTraceAdm"
        Me.Text = "运输跟踪管理"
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
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
