<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPackageList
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

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents s_type As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_select As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_select As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents package As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents length As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents vol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents height1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents width1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_refurbish As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormPackageList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.s_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.b_select = New DevExpress.XtraEditors.SimpleButton
        Me.t_select = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.package = New DevExpress.XtraGrid.Columns.GridColumn
        Me.length = New DevExpress.XtraGrid.Columns.GridColumn
        Me.width1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.height1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.vol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.b_refurbish = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.s_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Controls.Add(Me.s_type)
        Me.GroupControl1.Controls.Add(Me.b_select)
        Me.GroupControl1.Controls.Add(Me.t_select)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(408, 48)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "查询条件"
        '
        's_type
        '
        Me.s_type.EditValue = "包装方式"
        Me.s_type.Location = New System.Drawing.Point(80, 16)
        Me.s_type.Name = "s_type"
        Me.s_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_type.Properties.Appearance.Options.UseFont = True
        Me.s_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_type.Properties.Items.AddRange(New Object() {"包装方式", "长", "宽", "高", "体积", "备注"})
        Me.s_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.s_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_type.Size = New System.Drawing.Size(80, 20)
        Me.s_type.TabIndex = 5
        '
        'b_select
        '
        Me.b_select.Image = CType(resources.GetObject("b_select.Image"), System.Drawing.Image)
        Me.b_select.Location = New System.Drawing.Point(320, 16)
        Me.b_select.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_select.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_select.LookAndFeel.UseWindowsXPTheme = False
        Me.b_select.Name = "b_select"
        Me.b_select.TabIndex = 4
        Me.b_select.Text = "查询"
        '
        't_select
        '
        Me.t_select.EditValue = ""
        Me.t_select.Location = New System.Drawing.Point(232, 16)
        Me.t_select.Name = "t_select"
        Me.t_select.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_select.Properties.Appearance.Options.UseFont = True
        Me.t_select.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_select.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_select.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_select.Size = New System.Drawing.Size(80, 20)
        Me.t_select.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "查询内容："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "查询类别："
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 48)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(408, 272)
        Me.Grid.TabIndex = 15
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.package, Me.length, Me.width1, Me.height1, Me.vol, Me.mem})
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
        'package
        '
        Me.package.Caption = "包装方式"
        Me.package.FieldName = "package"
        Me.package.Name = "package"
        Me.package.Visible = True
        Me.package.VisibleIndex = 0
        Me.package.Width = 82
        '
        'length
        '
        Me.length.Caption = "长"
        Me.length.FieldName = "length"
        Me.length.Name = "length"
        Me.length.Visible = True
        Me.length.VisibleIndex = 1
        Me.length.Width = 41
        '
        'width1
        '
        Me.width1.Caption = "宽"
        Me.width1.FieldName = "width"
        Me.width1.Name = "width1"
        Me.width1.Visible = True
        Me.width1.VisibleIndex = 2
        '
        'height1
        '
        Me.height1.Caption = "高"
        Me.height1.FieldName = "height"
        Me.height1.Name = "height1"
        Me.height1.Visible = True
        Me.height1.VisibleIndex = 3
        Me.height1.Width = 54
        '
        'vol
        '
        Me.vol.Caption = "体积"
        Me.vol.FieldName = "vol"
        Me.vol.Name = "vol"
        Me.vol.Visible = True
        Me.vol.VisibleIndex = 4
        Me.vol.Width = 54
        '
        'mem
        '
        Me.mem.Caption = "备注"
        Me.mem.FieldName = "mem"
        Me.mem.Name = "mem"
        Me.mem.Visible = True
        Me.mem.VisibleIndex = 5
        Me.mem.Width = 142
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.b_refurbish)
        Me.GroupControl2.Controls.Add(Me.b_exit)
        Me.GroupControl2.Controls.Add(Me.b_delete)
        Me.GroupControl2.Controls.Add(Me.b_edit)
        Me.GroupControl2.Controls.Add(Me.b_add)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 320)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(408, 48)
        Me.GroupControl2.TabIndex = 18
        Me.GroupControl2.Text = "操作"
        '
        'b_refurbish
        '
        Me.b_refurbish.Image = CType(resources.GetObject("b_refurbish.Image"), System.Drawing.Image)
        Me.b_refurbish.Location = New System.Drawing.Point(176, 16)
        Me.b_refurbish.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_refurbish.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_refurbish.LookAndFeel.UseWindowsXPTheme = False
        Me.b_refurbish.Name = "b_refurbish"
        Me.b_refurbish.Size = New System.Drawing.Size(64, 23)
        Me.b_refurbish.TabIndex = 9
        Me.b_refurbish.Text = "刷新"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(320, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(64, 23)
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(248, 16)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(64, 23)
        Me.b_delete.TabIndex = 7
        Me.b_delete.Text = "删除"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(104, 16)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(64, 23)
        Me.b_edit.TabIndex = 6
        Me.b_edit.Text = "修改"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(32, 16)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(64, 23)
        Me.b_add.TabIndex = 5
        Me.b_add.Text = "新增"
        '
        'FormPackageList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(408, 366)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.Grid)
        Me.Name = "FormPackageList"
        Me.Text = "包装方式"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.s_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_select.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
