Partial Public Class FormPriceList
    Inherits IxteTo.FormCss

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
    '可以使用 Windows 窗体设计器修改它。  请勿使用代码编辑器修改它。
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents s_pricetype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents priceName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mnemonic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mlg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_del As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents s_transportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents transportType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents minValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents maxValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents des As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dep As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents motoType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents price1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents t_mototype As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_dep As DevExpress.XtraEditors.ButtonEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormPriceList))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_dep = New DevExpress.XtraEditors.ButtonEdit
        Me.t_des = New DevExpress.XtraEditors.ButtonEdit
        Me.t_mototype = New DevExpress.XtraEditors.ButtonEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.s_pricetype = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.s_transportType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_submit = New DevExpress.XtraEditors.SimpleButton
        Me.b_del = New DevExpress.XtraEditors.SimpleButton
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        Me.b_edit = New DevExpress.XtraEditors.SimpleButton
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.priceName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mnemonic = New DevExpress.XtraGrid.Columns.GridColumn
        Me.transportType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.des = New DevExpress.XtraGrid.Columns.GridColumn
        Me.dep = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mlg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PriceType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.minValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.price1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.motoType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.maxValue = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mototype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_pricetype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_dep)
        Me.GroupControl1.Controls.Add(Me.t_des)
        Me.GroupControl1.Controls.Add(Me.t_mototype)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.s_pricetype)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.s_transportType)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(752, 56)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "查询条件"
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(504, 18)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_dep.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(80, 20)
        Me.t_dep.TabIndex = 4
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(368, 18)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_des.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(80, 20)
        Me.t_des.TabIndex = 3
        '
        't_mototype
        '
        Me.t_mototype.EditValue = ""
        Me.t_mototype.Location = New System.Drawing.Point(648, 18)
        Me.t_mototype.Name = "t_mototype"
        Me.t_mototype.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_mototype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mototype.Properties.Appearance.Options.UseBackColor = True
        Me.t_mototype.Properties.Appearance.Options.UseFont = True
        Me.t_mototype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_mototype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mototype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mototype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mototype.Size = New System.Drawing.Size(80, 20)
        Me.t_mototype.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(584, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "车辆类型："
        '
        's_pricetype
        '
        Me.s_pricetype.EditValue = ""
        Me.s_pricetype.Location = New System.Drawing.Point(88, 16)
        Me.s_pricetype.Name = "s_pricetype"
        Me.s_pricetype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_pricetype.Properties.Appearance.Options.UseFont = True
        Me.s_pricetype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_pricetype.Properties.Items.AddRange(New Object() {"", "体积", "重量", "整车"})
        Me.s_pricetype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_pricetype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_pricetype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_pricetype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_pricetype.Size = New System.Drawing.Size(80, 20)
        Me.s_pricetype.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "报价方式："
        '
        's_transportType
        '
        Me.s_transportType.EditValue = ""
        Me.s_transportType.Location = New System.Drawing.Point(232, 16)
        Me.s_transportType.Name = "s_transportType"
        Me.s_transportType.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_transportType.Properties.Appearance.Options.UseFont = True
        Me.s_transportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_transportType.Properties.Items.AddRange(New Object() {"", "国内", "省/市内", "国际运输"})
        Me.s_transportType.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.s_transportType.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_transportType.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_transportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_transportType.Size = New System.Drawing.Size(80, 20)
        Me.s_transportType.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(448, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "目的地："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(313, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "始发地："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(168, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "运输范围："
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.b_exit)
        Me.PanelControl1.Controls.Add(Me.b_submit)
        Me.PanelControl1.Controls.Add(Me.b_del)
        Me.PanelControl1.Controls.Add(Me.b_add)
        Me.PanelControl1.Controls.Add(Me.b_edit)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 56)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(752, 40)
        Me.PanelControl1.TabIndex = 8
        Me.PanelControl1.Text = "PanelControl1"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(648, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 11
        Me.b_exit.Text = "退出"
        '
        'b_submit
        '
        Me.b_submit.Image = CType(resources.GetObject("b_submit.Image"), System.Drawing.Image)
        Me.b_submit.Location = New System.Drawing.Point(176, 8)
        Me.b_submit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_submit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_submit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_submit.Name = "b_submit"
        Me.b_submit.TabIndex = 10
        Me.b_submit.Text = "查询"
        '
        'b_del
        '
        Me.b_del.Image = CType(resources.GetObject("b_del.Image"), System.Drawing.Image)
        Me.b_del.Location = New System.Drawing.Point(440, 8)
        Me.b_del.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_del.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_del.LookAndFeel.UseWindowsXPTheme = False
        Me.b_del.Name = "b_del"
        Me.b_del.TabIndex = 9
        Me.b_del.Text = "删除"
        '
        'b_add
        '
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(264, 8)
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.TabIndex = 8
        Me.b_add.Text = "新增"
        '
        'b_edit
        '
        Me.b_edit.Image = CType(resources.GetObject("b_edit.Image"), System.Drawing.Image)
        Me.b_edit.Location = New System.Drawing.Point(352, 8)
        Me.b_edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_edit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_edit.Name = "b_edit"
        Me.b_edit.TabIndex = 7
        Me.b_edit.Text = "修改"
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 96)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(752, 355)
        Me.Grid.TabIndex = 16
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.code, Me.priceName, Me.mnemonic, Me.transportType, Me.des, Me.dep, Me.mlg, Me.PriceType, Me.minValue, Me.price1, Me.motoType, Me.mem, Me.id, Me.maxValue})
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
        'code
        '
        Me.code.Caption = "编号"
        Me.code.DisplayFormat.FormatString = """##0.00"""
        Me.code.FieldName = "code"
        Me.code.Name = "code"
        Me.code.Visible = True
        Me.code.VisibleIndex = 0
        Me.code.Width = 50
        '
        'priceName
        '
        Me.priceName.Caption = "报价名称"
        Me.priceName.FieldName = "priceName"
        Me.priceName.Name = "priceName"
        Me.priceName.Visible = True
        Me.priceName.VisibleIndex = 1
        '
        'mnemonic
        '
        Me.mnemonic.Caption = "助记符"
        Me.mnemonic.FieldName = "mnemonic"
        Me.mnemonic.Name = "mnemonic"
        Me.mnemonic.Visible = True
        Me.mnemonic.VisibleIndex = 12
        Me.mnemonic.Width = 55
        '
        'transportType
        '
        Me.transportType.Caption = "运输范围"
        Me.transportType.FieldName = "transportType"
        Me.transportType.Name = "transportType"
        Me.transportType.Visible = True
        Me.transportType.VisibleIndex = 2
        Me.transportType.Width = 59
        '
        'des
        '
        Me.des.Caption = "始发地"
        Me.des.FieldName = "des"
        Me.des.Name = "des"
        Me.des.Visible = True
        Me.des.VisibleIndex = 3
        Me.des.Width = 53
        '
        'dep
        '
        Me.dep.Caption = "目的地"
        Me.dep.FieldName = "dep"
        Me.dep.Name = "dep"
        Me.dep.Visible = True
        Me.dep.VisibleIndex = 4
        Me.dep.Width = 56
        '
        'mlg
        '
        Me.mlg.Caption = "里程数"
        Me.mlg.FieldName = "mlg"
        Me.mlg.Name = "mlg"
        Me.mlg.Visible = True
        Me.mlg.VisibleIndex = 5
        Me.mlg.Width = 56
        '
        'PriceType
        '
        Me.PriceType.Caption = "报价类型"
        Me.PriceType.FieldName = "PriceType"
        Me.PriceType.Name = "PriceType"
        Me.PriceType.Visible = True
        Me.PriceType.VisibleIndex = 6
        Me.PriceType.Width = 60
        '
        'minValue
        '
        Me.minValue.Caption = "最小值"
        Me.minValue.FieldName = "minValue"
        Me.minValue.Name = "minValue"
        Me.minValue.Visible = True
        Me.minValue.VisibleIndex = 7
        Me.minValue.Width = 48
        '
        'price1
        '
        Me.price1.AppearanceCell.Options.UseTextOptions = True
        Me.price1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.price1.Caption = "价格"
        Me.price1.FieldName = "price1"
        Me.price1.Name = "price1"
        Me.price1.Visible = True
        Me.price1.VisibleIndex = 9
        Me.price1.Width = 55
        '
        'motoType
        '
        Me.motoType.Caption = "车辆类型"
        Me.motoType.FieldName = "motoType"
        Me.motoType.Name = "motoType"
        Me.motoType.Visible = True
        Me.motoType.VisibleIndex = 10
        Me.motoType.Width = 70
        '
        'mem
        '
        Me.mem.Caption = "备注"
        Me.mem.FieldName = "mem"
        Me.mem.Name = "mem"
        Me.mem.Visible = True
        Me.mem.VisibleIndex = 11
        '
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        '
        'maxValue
        '
        Me.maxValue.Caption = "最大值"
        Me.maxValue.FieldName = "maxValue"
        Me.maxValue.Name = "maxValue"
        Me.maxValue.Visible = True
        Me.maxValue.VisibleIndex = 8
        Me.maxValue.Width = 49
        '
        'FormPriceList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(752, 449)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormPriceList"
        Me.Text = "自动报价设置"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mototype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_pricetype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
