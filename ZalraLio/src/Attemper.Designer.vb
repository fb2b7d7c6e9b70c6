Partial Class Attemper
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents GV1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LoadAll1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddAtt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Delete1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Clear1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Delete2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadAll2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Clear2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubAtt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Txt_Sum1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Num1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Weight1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Vol1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Weight2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Sum2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Vol2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Num2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Pro1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Pro2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SelectAll1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PlanNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MotorNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Retinue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Des As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Dep As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PlanTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Edit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAll2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Grid3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Driver As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents loadVol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents loadWt As DevExpress.XtraGrid.Columns.GridColumn

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Attemper))
        Me.Grid1 = New DevExpress.XtraGrid.GridControl
        Me.GV1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Grid2 = New DevExpress.XtraGrid.GridControl
        Me.GV2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PlanNO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.MotorNO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Driver = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Retinue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.loadWt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.loadVol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Des = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Dep = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PlanTime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_Sum1 = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txt_Num1 = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Weight1 = New DevExpress.XtraEditors.TextEdit
        Me.Txt_Vol1 = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Txt_Weight2 = New DevExpress.XtraEditors.TextEdit
        Me.Txt_Sum2 = New DevExpress.XtraEditors.TextEdit
        Me.Txt_Vol2 = New DevExpress.XtraEditors.TextEdit
        Me.Txt_Num2 = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LoadAll1 = New DevExpress.XtraEditors.SimpleButton
        Me.AddAtt = New DevExpress.XtraEditors.SimpleButton
        Me.Select1 = New DevExpress.XtraEditors.SimpleButton
        Me.Delete1 = New DevExpress.XtraEditors.SimpleButton
        Me.SelectAll1 = New DevExpress.XtraEditors.CheckEdit
        Me.Clear1 = New DevExpress.XtraEditors.SimpleButton
        Me.Delete2 = New DevExpress.XtraEditors.SimpleButton
        Me.Select2 = New DevExpress.XtraEditors.SimpleButton
        Me.LoadAll2 = New DevExpress.XtraEditors.SimpleButton
        Me.Clear2 = New DevExpress.XtraEditors.SimpleButton
        Me.SubAtt = New DevExpress.XtraEditors.SimpleButton
        Me.Quit = New DevExpress.XtraEditors.SimpleButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Pro1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.Pro2 = New DevExpress.XtraEditors.ProgressBarControl
        Me.Edit = New DevExpress.XtraEditors.SimpleButton
        Me.Grid3 = New DevExpress.XtraGrid.GridControl
        Me.GV3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.SelectAll2 = New DevExpress.XtraEditors.CheckEdit
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Txt_Sum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Num1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Weight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Vol1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Txt_Weight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Sum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Vol2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt_Num2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAll1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAll2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid1
        '
        Me.Grid1.EmbeddedNavigator.Name = ""
        Me.Grid1.Location = New System.Drawing.Point(0, 24)
        Me.Grid1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid1.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid1.MainView = Me.GV1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(376, 408)
        Me.Grid1.TabIndex = 0
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV1})
        '
        'GV1
        '
        Me.GV1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn1, Me.GridColumn2, Me.GridColumn8, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.GV1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV1.GridControl = Me.Grid1
        Me.GV1.GroupPanelText = "待配货物信息"
        Me.GV1.Name = "GV1"
        Me.GV1.OptionsBehavior.Editable = False
        Me.GV1.OptionsCustomization.AllowColumnMoving = False
        Me.GV1.OptionsCustomization.AllowFilter = False
        Me.GV1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV1.OptionsSelection.MultiSelect = True
        Me.GV1.OptionsView.ColumnAutoWidth = False
        Me.GV1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "ID"
        Me.GridColumn15.FieldName = "ID"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "订单编号"
        Me.GridColumn1.FieldName = "orderNO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 90
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "货品名称"
        Me.GridColumn2.FieldName = "cargoName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 70
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "包装"
        Me.GridColumn8.FieldName = "package"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "件数"
        Me.GridColumn3.FieldName = "pcs"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 50
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "体积"
        Me.GridColumn4.FieldName = "vol"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 50
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "重量"
        Me.GridColumn5.FieldName = "wt"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 5
        Me.GridColumn5.Width = 50
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "备注"
        Me.GridColumn6.FieldName = "mem"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 6
        Me.GridColumn6.Width = 80
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "运输范围"
        Me.GridColumn7.FieldName = "transportType"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 7
        Me.GridColumn7.Width = 60
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "始发地"
        Me.GridColumn9.FieldName = "des"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 60
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "目的地"
        Me.GridColumn10.FieldName = "dep"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 60
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "取货时间"
        Me.GridColumn11.FieldName = "takeTime"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        Me.GridColumn11.Width = 100
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "送货时间"
        Me.GridColumn12.FieldName = "sendTime"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        Me.GridColumn12.Width = 100
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "发货地址"
        Me.GridColumn13.FieldName = "consignorAddr"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        Me.GridColumn13.Width = 120
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "收货地址"
        Me.GridColumn14.FieldName = "consigneeAddr"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        Me.GridColumn14.Width = 120
        '
        'Grid2
        '
        Me.Grid2.EmbeddedNavigator.Name = ""
        Me.Grid2.Location = New System.Drawing.Point(432, 24)
        Me.Grid2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid2.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid2.MainView = Me.GV2
        Me.Grid2.Name = "Grid2"
        Me.Grid2.Size = New System.Drawing.Size(360, 176)
        Me.Grid2.TabIndex = 1
        Me.Grid2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV2})
        '
        'GV2
        '
        Me.GV2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.PlanNO, Me.MotorNO, Me.Driver, Me.Retinue, Me.loadWt, Me.loadVol, Me.Des, Me.Dep, Me.PlanTime})
        Me.GV2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV2.GridControl = Me.Grid2
        Me.GV2.GroupPanelText = "配载计划"
        Me.GV2.Name = "GV2"
        Me.GV2.OptionsBehavior.Editable = False
        Me.GV2.OptionsCustomization.AllowColumnMoving = False
        Me.GV2.OptionsCustomization.AllowFilter = False
        Me.GV2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV2.OptionsSelection.MultiSelect = True
        Me.GV2.OptionsView.ColumnAutoWidth = False
        Me.GV2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        '
        'id
        '
        Me.id.Caption = "id"
        Me.id.FieldName = "ID"
        Me.id.Name = "id"
        '
        'PlanNO
        '
        Me.PlanNO.Caption = "配载单号"
        Me.PlanNO.FieldName = "PlanNO"
        Me.PlanNO.Name = "PlanNO"
        Me.PlanNO.Visible = True
        Me.PlanNO.VisibleIndex = 0
        '
        'MotorNO
        '
        Me.MotorNO.Caption = "车牌号"
        Me.MotorNO.FieldName = "MotorNO"
        Me.MotorNO.Name = "MotorNO"
        Me.MotorNO.Visible = True
        Me.MotorNO.VisibleIndex = 1
        '
        'Driver
        '
        Me.Driver.Caption = "司机"
        Me.Driver.FieldName = "Driver"
        Me.Driver.Name = "Driver"
        Me.Driver.Visible = True
        Me.Driver.VisibleIndex = 2
        '
        'Retinue
        '
        Me.Retinue.Caption = "随行人员"
        Me.Retinue.FieldName = "Retinue"
        Me.Retinue.Name = "Retinue"
        Me.Retinue.Visible = True
        Me.Retinue.VisibleIndex = 3
        '
        'loadWt
        '
        Me.loadWt.Caption = "承载重量"
        Me.loadWt.FieldName = "loadWt"
        Me.loadWt.Name = "loadWt"
        Me.loadWt.Visible = True
        Me.loadWt.VisibleIndex = 4
        '
        'loadVol
        '
        Me.loadVol.Caption = "承载体积"
        Me.loadVol.FieldName = "loadVol"
        Me.loadVol.Name = "loadVol"
        Me.loadVol.Visible = True
        Me.loadVol.VisibleIndex = 5
        '
        'Des
        '
        Me.Des.Caption = "始发地"
        Me.Des.FieldName = "Des"
        Me.Des.Name = "Des"
        Me.Des.Visible = True
        Me.Des.VisibleIndex = 6
        '
        'Dep
        '
        Me.Dep.Caption = "目的地"
        Me.Dep.FieldName = "Dep"
        Me.Dep.Name = "Dep"
        Me.Dep.Visible = True
        Me.Dep.VisibleIndex = 7
        '
        'PlanTime
        '
        Me.PlanTime.Caption = "计划发车时间"
        Me.PlanTime.FieldName = "PlanTime"
        Me.PlanTime.Name = "PlanTime"
        Me.PlanTime.Visible = True
        Me.PlanTime.VisibleIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_Sum1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Txt_Num1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Txt_Weight1)
        Me.GroupBox1.Controls.Add(Me.Txt_Vol1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 432)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 48)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "所选货物汇总"
        '
        'Txt_Sum1
        '
        Me.Txt_Sum1.EditValue = ""
        Me.Txt_Sum1.Enabled = False
        Me.Txt_Sum1.Location = New System.Drawing.Point(56, 16)
        Me.Txt_Sum1.Name = "Txt_Sum1"
        Me.Txt_Sum1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Sum1.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Sum1.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Sum1.TabIndex = 115
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(0, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "总订单数："
        '
        'Txt_Num1
        '
        Me.Txt_Num1.EditValue = ""
        Me.Txt_Num1.Enabled = False
        Me.Txt_Num1.Location = New System.Drawing.Point(144, 16)
        Me.Txt_Num1.Name = "Txt_Num1"
        Me.Txt_Num1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Num1.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Num1.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Num1.TabIndex = 115
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(96, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "总件数："
        '
        'Txt_Weight1
        '
        Me.Txt_Weight1.EditValue = ""
        Me.Txt_Weight1.Enabled = False
        Me.Txt_Weight1.Location = New System.Drawing.Point(232, 16)
        Me.Txt_Weight1.Name = "Txt_Weight1"
        Me.Txt_Weight1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Weight1.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Weight1.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Weight1.TabIndex = 115
        '
        'Txt_Vol1
        '
        Me.Txt_Vol1.EditValue = ""
        Me.Txt_Vol1.Enabled = False
        Me.Txt_Vol1.Location = New System.Drawing.Point(320, 16)
        Me.Txt_Vol1.Name = "Txt_Vol1"
        Me.Txt_Vol1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Vol1.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Vol1.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Vol1.TabIndex = 115
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(184, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "总重量："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(272, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "总体积："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Txt_Weight2)
        Me.GroupBox2.Controls.Add(Me.Txt_Sum2)
        Me.GroupBox2.Controls.Add(Me.Txt_Vol2)
        Me.GroupBox2.Controls.Add(Me.Txt_Num2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(432, 432)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 48)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "车辆配载情况"
        '
        'Txt_Weight2
        '
        Me.Txt_Weight2.EditValue = ""
        Me.Txt_Weight2.Enabled = False
        Me.Txt_Weight2.Location = New System.Drawing.Point(224, 16)
        Me.Txt_Weight2.Name = "Txt_Weight2"
        Me.Txt_Weight2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Weight2.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Weight2.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Weight2.TabIndex = 115
        '
        'Txt_Sum2
        '
        Me.Txt_Sum2.EditValue = ""
        Me.Txt_Sum2.Enabled = False
        Me.Txt_Sum2.Location = New System.Drawing.Point(56, 16)
        Me.Txt_Sum2.Name = "Txt_Sum2"
        Me.Txt_Sum2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Sum2.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Sum2.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Sum2.TabIndex = 115
        '
        'Txt_Vol2
        '
        Me.Txt_Vol2.EditValue = ""
        Me.Txt_Vol2.Enabled = False
        Me.Txt_Vol2.Location = New System.Drawing.Point(304, 16)
        Me.Txt_Vol2.Name = "Txt_Vol2"
        Me.Txt_Vol2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Vol2.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Vol2.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Vol2.TabIndex = 115
        '
        'Txt_Num2
        '
        Me.Txt_Num2.EditValue = ""
        Me.Txt_Num2.Enabled = False
        Me.Txt_Num2.Location = New System.Drawing.Point(136, 16)
        Me.Txt_Num2.Name = "Txt_Num2"
        Me.Txt_Num2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Txt_Num2.Properties.Appearance.Options.UseBackColor = True
        Me.Txt_Num2.Size = New System.Drawing.Size(40, 21)
        Me.Txt_Num2.TabIndex = 115
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "订单数："
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(96, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "件数："
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(264, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "体积："
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(184, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "重量："
        '
        'LoadAll1
        '
        Me.LoadAll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadAll1.Image = CType(resources.GetObject("LoadAll1.Image"), System.Drawing.Image)
        Me.LoadAll1.Location = New System.Drawing.Point(16, 0)
        Me.LoadAll1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LoadAll1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LoadAll1.LookAndFeel.UseWindowsXPTheme = False
        Me.LoadAll1.Name = "LoadAll1"
        Me.LoadAll1.Size = New System.Drawing.Size(112, 23)
        Me.LoadAll1.TabIndex = 11
        Me.LoadAll1.Text = "全部待配货物"
        '
        'AddAtt
        '
        Me.AddAtt.Image = CType(resources.GetObject("AddAtt.Image"), System.Drawing.Image)
        Me.AddAtt.Location = New System.Drawing.Point(376, 88)
        Me.AddAtt.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.AddAtt.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AddAtt.LookAndFeel.UseWindowsXPTheme = False
        Me.AddAtt.Name = "AddAtt"
        Me.AddAtt.Size = New System.Drawing.Size(56, 23)
        Me.AddAtt.TabIndex = 12
        Me.AddAtt.Text = "配载"
        '
        'Select1
        '
        Me.Select1.Image = CType(resources.GetObject("Select1.Image"), System.Drawing.Image)
        Me.Select1.Location = New System.Drawing.Point(136, 0)
        Me.Select1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Select1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Select1.LookAndFeel.UseWindowsXPTheme = False
        Me.Select1.Name = "Select1"
        Me.Select1.Size = New System.Drawing.Size(112, 23)
        Me.Select1.TabIndex = 13
        Me.Select1.Text = "加载待配货物"
        '
        'Delete1
        '
        Me.Delete1.Image = CType(resources.GetObject("Delete1.Image"), System.Drawing.Image)
        Me.Delete1.Location = New System.Drawing.Point(256, 0)
        Me.Delete1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Delete1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Delete1.LookAndFeel.UseWindowsXPTheme = False
        Me.Delete1.Name = "Delete1"
        Me.Delete1.Size = New System.Drawing.Size(112, 23)
        Me.Delete1.TabIndex = 14
        Me.Delete1.Text = "删除待配货物"
        '
        'SelectAll1
        '
        Me.SelectAll1.Location = New System.Drawing.Point(264, 32)
        Me.SelectAll1.Name = "SelectAll1"
        Me.SelectAll1.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAll1.Properties.Appearance.Options.UseBackColor = True
        Me.SelectAll1.Properties.Caption = "全选"
        Me.SelectAll1.Size = New System.Drawing.Size(48, 19)
        Me.SelectAll1.TabIndex = 115
        '
        'Clear1
        '
        Me.Clear1.Image = CType(resources.GetObject("Clear1.Image"), System.Drawing.Image)
        Me.Clear1.Location = New System.Drawing.Point(136, 32)
        Me.Clear1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Clear1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Clear1.LookAndFeel.UseWindowsXPTheme = False
        Me.Clear1.Name = "Clear1"
        Me.Clear1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Clear1.Size = New System.Drawing.Size(112, 23)
        Me.Clear1.TabIndex = 116
        Me.Clear1.Text = "清空货物列表"
        '
        'Delete2
        '
        Me.Delete2.Image = CType(resources.GetObject("Delete2.Image"), System.Drawing.Image)
        Me.Delete2.Location = New System.Drawing.Point(672, 32)
        Me.Delete2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Delete2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Delete2.LookAndFeel.UseWindowsXPTheme = False
        Me.Delete2.Name = "Delete2"
        Me.Delete2.Size = New System.Drawing.Size(112, 23)
        Me.Delete2.TabIndex = 119
        Me.Delete2.Text = "删除配载计划"
        '
        'Select2
        '
        Me.Select2.Image = CType(resources.GetObject("Select2.Image"), System.Drawing.Image)
        Me.Select2.Location = New System.Drawing.Point(552, 0)
        Me.Select2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Select2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Select2.LookAndFeel.UseWindowsXPTheme = False
        Me.Select2.Name = "Select2"
        Me.Select2.Size = New System.Drawing.Size(112, 23)
        Me.Select2.TabIndex = 118
        Me.Select2.Text = "新增配载计划"
        '
        'LoadAll2
        '
        Me.LoadAll2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadAll2.Image = CType(resources.GetObject("LoadAll2.Image"), System.Drawing.Image)
        Me.LoadAll2.Location = New System.Drawing.Point(432, 0)
        Me.LoadAll2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LoadAll2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LoadAll2.LookAndFeel.UseWindowsXPTheme = False
        Me.LoadAll2.Name = "LoadAll2"
        Me.LoadAll2.Size = New System.Drawing.Size(112, 23)
        Me.LoadAll2.TabIndex = 117
        Me.LoadAll2.Text = "全部配载计划"
        '
        'Clear2
        '
        Me.Clear2.Image = CType(resources.GetObject("Clear2.Image"), System.Drawing.Image)
        Me.Clear2.Location = New System.Drawing.Point(552, 32)
        Me.Clear2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Clear2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Clear2.LookAndFeel.UseWindowsXPTheme = False
        Me.Clear2.Name = "Clear2"
        Me.Clear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Clear2.Size = New System.Drawing.Size(112, 23)
        Me.Clear2.TabIndex = 121
        Me.Clear2.Text = "清空计划列表"
        '
        'SubAtt
        '
        Me.SubAtt.Image = CType(resources.GetObject("SubAtt.Image"), System.Drawing.Image)
        Me.SubAtt.Location = New System.Drawing.Point(376, 120)
        Me.SubAtt.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.SubAtt.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SubAtt.LookAndFeel.UseWindowsXPTheme = False
        Me.SubAtt.Name = "SubAtt"
        Me.SubAtt.Size = New System.Drawing.Size(56, 23)
        Me.SubAtt.TabIndex = 124
        Me.SubAtt.Text = "取消"
        '
        'Quit
        '
        Me.Quit.Image = CType(resources.GetObject("Quit.Image"), System.Drawing.Image)
        Me.Quit.Location = New System.Drawing.Point(376, 152)
        Me.Quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Quit.LookAndFeel.UseWindowsXPTheme = False
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(56, 24)
        Me.Quit.TabIndex = 125
        Me.Quit.Text = "退出"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(376, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "预装载率"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(376, 416)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "重量 体积"
        '
        'Pro1
        '
        Me.Pro1.Location = New System.Drawing.Point(376, 248)
        Me.Pro1.Name = "Pro1"
        Me.Pro1.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Pro1.Properties.Appearance.Options.UseForeColor = True
        Me.Pro1.Properties.EndColor = System.Drawing.Color.DodgerBlue
        Me.Pro1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.Pro1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Pro1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Pro1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.Pro1.Properties.ProgressKind = DevExpress.XtraEditors.Controls.ProgressKind.Vertical
        Me.Pro1.Properties.ShowTitle = True
        Me.Pro1.Size = New System.Drawing.Size(24, 160)
        Me.Pro1.TabIndex = 140
        Me.Pro1.TabStop = False
        '
        'Pro2
        '
        Me.Pro2.Location = New System.Drawing.Point(408, 248)
        Me.Pro2.Name = "Pro2"
        Me.Pro2.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Pro2.Properties.Appearance.Options.UseForeColor = True
        Me.Pro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Pro2.Properties.EndColor = System.Drawing.Color.LimeGreen
        Me.Pro2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.Pro2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Pro2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Pro2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.Pro2.Properties.ProgressKind = DevExpress.XtraEditors.Controls.ProgressKind.Vertical
        Me.Pro2.Properties.ShowTitle = True
        Me.Pro2.Size = New System.Drawing.Size(24, 160)
        Me.Pro2.TabIndex = 141
        Me.Pro2.TabStop = False
        '
        'Edit
        '
        Me.Edit.Image = CType(resources.GetObject("Edit.Image"), System.Drawing.Image)
        Me.Edit.Location = New System.Drawing.Point(672, 0)
        Me.Edit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Edit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Edit.LookAndFeel.UseWindowsXPTheme = False
        Me.Edit.Name = "Edit"
        Me.Edit.Size = New System.Drawing.Size(112, 23)
        Me.Edit.TabIndex = 142
        Me.Edit.Text = "修改配载计划"
        '
        'Grid3
        '
        Me.Grid3.EmbeddedNavigator.Name = ""
        Me.Grid3.Location = New System.Drawing.Point(432, 200)
        Me.Grid3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid3.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid3.MainView = Me.GV3
        Me.Grid3.Name = "Grid3"
        Me.Grid3.Size = New System.Drawing.Size(352, 232)
        Me.Grid3.TabIndex = 143
        Me.Grid3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV3})
        '
        'GV3
        '
        Me.GV3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GV3.GridControl = Me.Grid3
        Me.GV3.GroupPanelText = "车辆已配货物信息"
        Me.GV3.Name = "GV3"
        Me.GV3.OptionsBehavior.Editable = False
        Me.GV3.OptionsCustomization.AllowColumnMoving = False
        Me.GV3.OptionsCustomization.AllowFilter = False
        Me.GV3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GV3.OptionsSelection.MultiSelect = True
        Me.GV3.OptionsView.ColumnAutoWidth = False
        Me.GV3.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        '
        'SelectAll2
        '
        Me.SelectAll2.Location = New System.Drawing.Point(584, 208)
        Me.SelectAll2.Name = "SelectAll2"
        Me.SelectAll2.Properties.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAll2.Properties.Appearance.Options.UseBackColor = True
        Me.SelectAll2.Properties.Caption = "全选"
        Me.SelectAll2.Size = New System.Drawing.Size(48, 19)
        Me.SelectAll2.TabIndex = 144
        '
        'Attemper
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(787, 478)
        Me.Controls.Add(Me.SelectAll2)
        Me.Controls.Add(Me.Grid3)
        Me.Controls.Add(Me.Edit)
        Me.Controls.Add(Me.Pro2)
        Me.Controls.Add(Me.Pro1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.SubAtt)
        Me.Controls.Add(Me.Clear2)
        Me.Controls.Add(Me.Delete2)
        Me.Controls.Add(Me.Select2)
        Me.Controls.Add(Me.LoadAll2)
        Me.Controls.Add(Me.Clear1)
        Me.Controls.Add(Me.SelectAll1)
        Me.Controls.Add(Me.Delete1)
        Me.Controls.Add(Me.Select1)
        Me.Controls.Add(Me.AddAtt)
        Me.Controls.Add(Me.LoadAll1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Grid2)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Quit)
        Me.Name = "Attemper"
        Me.Text = "车辆配载"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Txt_Sum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Num1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Weight1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Vol1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Txt_Weight2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Sum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Vol2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt_Num2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAll1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAll2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
