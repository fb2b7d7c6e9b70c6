Partial Class FormUserList

    '窗体重写 Dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_select As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_select As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents duty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents depart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents loginname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents s_Type As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormUserList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.s_Type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.b_select = New DevExpress.XtraEditors.SimpleButton
        Me.t_select = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.depart = New DevExpress.XtraGrid.Columns.GridColumn
        Me.duty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.loginname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.s_Type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_select.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.s_Type)
        Me.GroupControl1.Controls.Add(Me.b_select)
        Me.GroupControl1.Controls.Add(Me.t_select)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(520, 48)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "查询条件"
        '
        's_Type
        '
        Me.s_Type.EditValue = "用户名"
        Me.s_Type.Location = New System.Drawing.Point(96, 16)
        Me.s_Type.Name = "s_Type"
        Me.s_Type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_Type.Properties.Items.AddRange(New Object() {"用户名", "姓名", "部门", "备注"})
        Me.s_Type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.s_Type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_Type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_Type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_Type.Size = New System.Drawing.Size(100, 21)
        Me.s_Type.TabIndex = 5
        '
        'b_select
        '
        Me.b_select.Image = CType(resources.GetObject("b_select.Image"), System.Drawing.Image)
        Me.b_select.Location = New System.Drawing.Point(416, 16)
        Me.b_select.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_select.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_select.LookAndFeel.UseWindowsXPTheme = False
        Me.b_select.Name = "b_select"
        Me.b_select.TabIndex = 4
        Me.b_select.Text = "查询"
        '
        't_select
        '
        Me.t_select.EditValue = ""
        Me.t_select.Location = New System.Drawing.Point(264, 16)
        Me.t_select.Name = "t_select"
        Me.t_select.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_select.Properties.Appearance.Options.UseFont = True
        Me.t_select.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_select.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_select.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_select.Size = New System.Drawing.Size(136, 20)
        Me.t_select.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "查询内容："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "查询类别："
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(-1, 48)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(520, 328)
        Me.Grid.TabIndex = 15
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.code, Me.cname, Me.depart, Me.duty, Me.mem, Me.loginname})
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
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Width = 20
        '
        'code
        '
        Me.code.Caption = "用户名"
        Me.code.FieldName = "code"
        Me.code.Name = "code"
        Me.code.Visible = True
        Me.code.VisibleIndex = 0
        Me.code.Width = 77
        '
        'cname
        '
        Me.cname.Caption = "姓名"
        Me.cname.FieldName = "cname"
        Me.cname.Name = "cname"
        Me.cname.Visible = True
        Me.cname.VisibleIndex = 1
        Me.cname.Width = 80
        '
        'depart
        '
        Me.depart.Caption = "部门"
        Me.depart.FieldName = "depart"
        Me.depart.Name = "depart"
        Me.depart.Visible = True
        Me.depart.VisibleIndex = 2
        Me.depart.Width = 66
        '
        'duty
        '
        Me.duty.Caption = "职务"
        Me.duty.FieldName = "duty"
        Me.duty.Name = "duty"
        Me.duty.Visible = True
        Me.duty.VisibleIndex = 3
        Me.duty.Width = 80
        '
        'mem
        '
        Me.mem.Caption = "备注"
        Me.mem.FieldName = "mem"
        Me.mem.Name = "mem"
        Me.mem.Visible = True
        Me.mem.VisibleIndex = 5
        Me.mem.Width = 266
        '
        'loginname
        '
        Me.loginname.Caption = "用户类型"
        Me.loginname.FieldName = "loginname"
        Me.loginname.Name = "loginname"
        Me.loginname.Visible = True
        Me.loginname.VisibleIndex = 4
        Me.loginname.Width = 85
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.b_exit)
        Me.GroupControl2.Controls.Add(Me.b_delete)
        Me.GroupControl2.Controls.Add(Me.b_edit)
        Me.GroupControl2.Controls.Add(Me.b_add)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 376)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(520, 48)
        Me.GroupControl2.TabIndex = 16
        Me.GroupControl2.Text = "操作"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(312, 16)
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButton1.TabIndex = 10
        Me.SimpleButton1.Text = "权限设置"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(424, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(224, 16)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.TabIndex = 7
        Me.b_delete.Text = "删除"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(136, 16)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.TabIndex = 6
        Me.b_edit.Text = "修改"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(48, 16)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.TabIndex = 5
        Me.b_add.Text = "新增"
        '
        'FormUserList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(519, 423)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormUserList"
        Me.Text = "用户设置"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.s_Type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_select.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
