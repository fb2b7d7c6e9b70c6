<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormClientList
    Inherits IxteTo.FormCss

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents company As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents man As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents addr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents b_refurbish As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mnemonic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    'NOTE: 下列过程是 Windows 窗体设计器所必需的
    'Windows 窗体设计器可以修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormClientList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.s_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.b_select = New DevExpress.XtraEditors.SimpleButton
        Me.t_select = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.company = New DevExpress.XtraGrid.Columns.GridColumn
        Me.man = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.email = New DevExpress.XtraGrid.Columns.GridColumn
        Me.addr = New DevExpress.XtraGrid.Columns.GridColumn
        Me.fax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Mnemonic = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Type = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.b_refurbish = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_delete = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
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
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.s_type)
        Me.GroupControl1.Controls.Add(Me.b_select)
        Me.GroupControl1.Controls.Add(Me.t_select)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(552, 48)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "查询条件"
        '
        's_type
        '
        Me.s_type.EditValue = "助记符"
        Me.s_type.Location = New System.Drawing.Point(88, 16)
        Me.s_type.Name = "s_type"
        Me.s_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_type.Properties.Appearance.Options.UseFont = True
        Me.s_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_type.Properties.Items.AddRange(New Object() {"", "助记符", "代码", "客户名称", "客户类型", "联系人", "地址", "备注"})
        Me.s_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_type.Size = New System.Drawing.Size(80, 20)
        Me.s_type.TabIndex = 5
        '
        'b_select
        '
        Me.b_select.Image = CType(resources.GetObject("b_select.Image"), System.Drawing.Image)
        Me.b_select.Location = New System.Drawing.Point(328, 16)
        Me.b_select.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_select.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_select.LookAndFeel.UseWindowsXPTheme = False
        Me.b_select.Name = "b_select"
        Me.b_select.TabIndex = 4
        Me.b_select.Text = "查询"
        '
        't_select
        '
        Me.t_select.EditValue = ""
        Me.t_select.Location = New System.Drawing.Point(240, 16)
        Me.t_select.Name = "t_select"
        Me.t_select.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_select.Properties.Appearance.Options.UseFont = True
        Me.t_select.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_select.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_select.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_select.Size = New System.Drawing.Size(80, 20)
        Me.t_select.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 24)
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
        Me.Grid.Location = New System.Drawing.Point(0, 48)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(552, 280)
        Me.Grid.TabIndex = 17
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.code, Me.company, Me.man, Me.tel, Me.email, Me.addr, Me.fax, Me.Mnemonic, Me.Type, Me.mem})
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
        Me.code.Caption = "代码"
        Me.code.FieldName = "code"
        Me.code.Name = "code"
        Me.code.Visible = True
        Me.code.VisibleIndex = 0
        Me.code.Width = 48
        '
        'company
        '
        Me.company.Caption = "客户名称"
        Me.company.FieldName = "company"
        Me.company.Name = "company"
        Me.company.Visible = True
        Me.company.VisibleIndex = 1
        Me.company.Width = 86
        '
        'man
        '
        Me.man.Caption = "联系人"
        Me.man.FieldName = "man"
        Me.man.Name = "man"
        Me.man.Visible = True
        Me.man.VisibleIndex = 2
        Me.man.Width = 49
        '
        'tel
        '
        Me.tel.Caption = "联系电话"
        Me.tel.FieldName = "tel"
        Me.tel.Name = "tel"
        Me.tel.Visible = True
        Me.tel.VisibleIndex = 3
        Me.tel.Width = 68
        '
        'email
        '
        Me.email.Caption = "E-mail"
        Me.email.FieldName = "email"
        Me.email.Name = "email"
        Me.email.Visible = True
        Me.email.VisibleIndex = 4
        Me.email.Width = 69
        '
        'addr
        '
        Me.addr.Caption = "地址"
        Me.addr.FieldName = "addr"
        Me.addr.Name = "addr"
        Me.addr.Visible = True
        Me.addr.VisibleIndex = 5
        Me.addr.Width = 76
        '
        'fax
        '
        Me.fax.Caption = "传真"
        Me.fax.FieldName = "fax"
        Me.fax.Name = "fax"
        Me.fax.Visible = True
        Me.fax.VisibleIndex = 6
        '
        'Mnemonic
        '
        Me.Mnemonic.Caption = "助记符"
        Me.Mnemonic.FieldName = "mnemonic"
        Me.Mnemonic.Name = "Mnemonic"
        Me.Mnemonic.Visible = True
        Me.Mnemonic.VisibleIndex = 7
        '
        'Type
        '
        Me.Type.Caption = "客户类型"
        Me.Type.FieldName = "type"
        Me.Type.Name = "Type"
        Me.Type.Visible = True
        Me.Type.VisibleIndex = 9
        '
        'mem
        '
        Me.mem.Caption = "备注"
        Me.mem.FieldName = "mem"
        Me.mem.Name = "mem"
        Me.mem.Visible = True
        Me.mem.VisibleIndex = 8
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
        Me.GroupControl2.Location = New System.Drawing.Point(0, 328)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(552, 48)
        Me.GroupControl2.TabIndex = 18
        Me.GroupControl2.Text = "操作"
        '
        'b_refurbish
        '
        Me.b_refurbish.Image = CType(resources.GetObject("b_refurbish.Image"), System.Drawing.Image)
        Me.b_refurbish.Location = New System.Drawing.Point(232, 16)
        Me.b_refurbish.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_refurbish.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_refurbish.LookAndFeel.UseWindowsXPTheme = False
        Me.b_refurbish.Name = "b_refurbish"
        Me.b_refurbish.Size = New System.Drawing.Size(72, 23)
        Me.b_refurbish.TabIndex = 9
        Me.b_refurbish.Text = "刷新"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(408, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(72, 23)
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_delete
        '
        Me.b_delete.Image = CType(resources.GetObject("b_delete.Image"), System.Drawing.Image)
        Me.b_delete.Location = New System.Drawing.Point(320, 16)
        Me.b_delete.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_delete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_delete.LookAndFeel.UseWindowsXPTheme = False
        Me.b_delete.Name = "b_delete"
        Me.b_delete.Size = New System.Drawing.Size(72, 23)
        Me.b_delete.TabIndex = 7
        Me.b_delete.Text = "删除"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(144, 16)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(72, 23)
        Me.b_edit.TabIndex = 6
        Me.b_edit.Text = "修改"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(56, 16)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(72, 23)
        Me.b_add.TabIndex = 5
        Me.b_add.Text = "新增"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(424, 16)
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(112, 23)
        Me.SimpleButton1.TabIndex = 6
        Me.SimpleButton1.Text = "查看客户信息"
        '
        'FormClientList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(552, 374)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormClientList"
        Me.Text = "客户信息"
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
