<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLoadExcel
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents b_Preview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_loading As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents orderNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents custNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents des As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dep As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents taketime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sendtime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cargotype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cargoname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents package As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents vol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents wt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents optype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents paytype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consignorname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consignortel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consignorman As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consignoradd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consigneename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consigneetel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consigneeman As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents consigneeaddr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents t_file As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLoadExcel))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.t_file = New DevExpress.XtraEditors.ButtonEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_Preview = New DevExpress.XtraEditors.SimpleButton
        Me.b_loading = New DevExpress.XtraEditors.SimpleButton
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.orderNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.custNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.des = New DevExpress.XtraGrid.Columns.GridColumn
        Me.dep = New DevExpress.XtraGrid.Columns.GridColumn
        Me.taketime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.sendtime = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cargotype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cargoname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.package = New DevExpress.XtraGrid.Columns.GridColumn
        Me.pcs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.vol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.wt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.optype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.paytype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consignorname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consignortel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consignorman = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consignoradd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consigneename = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consigneetel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consigneeman = New DevExpress.XtraGrid.Columns.GridColumn
        Me.consigneeaddr = New DevExpress.XtraGrid.Columns.GridColumn
        Me.mem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.t_file)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.b_Preview)
        Me.GroupControl1.Controls.Add(Me.b_loading)
        Me.GroupControl1.Controls.Add(Me.b_clear)
        Me.GroupControl1.Controls.Add(Me.b_exit)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(776, 56)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "操作"
        '
        't_file
        '
        Me.t_file.EditValue = ""
        Me.t_file.Location = New System.Drawing.Point(64, 26)
        Me.t_file.Name = "t_file"
        Me.t_file.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_file.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_file.Properties.Appearance.Options.UseBackColor = True
        Me.t_file.Properties.Appearance.Options.UseFont = True
        Me.t_file.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_file.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_file.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_file.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_file.Size = New System.Drawing.Size(344, 20)
        Me.t_file.TabIndex = 71
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(24, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "文件："
        '
        'b_Preview
        '
        Me.b_Preview.Image = CType(resources.GetObject("b_Preview.Image"), System.Drawing.Image)
        Me.b_Preview.Location = New System.Drawing.Point(424, 24)
        Me.b_Preview.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_Preview.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Preview.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Preview.Name = "b_Preview"
        Me.b_Preview.TabIndex = 8
        Me.b_Preview.Text = "预览"
        '
        'b_loading
        '
        Me.b_loading.Image = CType(resources.GetObject("b_loading.Image"), System.Drawing.Image)
        Me.b_loading.Location = New System.Drawing.Point(512, 24)
        Me.b_loading.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_loading.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_loading.LookAndFeel.UseWindowsXPTheme = False
        Me.b_loading.Name = "b_loading"
        Me.b_loading.TabIndex = 8
        Me.b_loading.Text = "导入"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(600, 24)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 8
        Me.b_clear.Text = "清空"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(688, 24)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 56)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(776, 392)
        Me.Grid.TabIndex = 21
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.orderNo, Me.custNo, Me.des, Me.dep, Me.taketime, Me.sendtime, Me.cargotype, Me.cargoname, Me.package, Me.pcs, Me.vol, Me.wt, Me.optype, Me.paytype, Me.consignorname, Me.consignortel, Me.consignorman, Me.consignoradd, Me.consigneename, Me.consigneetel, Me.consigneeman, Me.consigneeaddr, Me.mem})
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
        'orderNo
        '
        Me.orderNo.Caption = "订单编号"
        Me.orderNo.FieldName = "orderno"
        Me.orderNo.Name = "orderNo"
        Me.orderNo.Visible = True
        Me.orderNo.VisibleIndex = 0
        Me.orderNo.Width = 85
        '
        'custNo
        '
        Me.custNo.Caption = "委托单号"
        Me.custNo.FieldName = "custNo"
        Me.custNo.Name = "custNo"
        Me.custNo.Visible = True
        Me.custNo.VisibleIndex = 1
        Me.custNo.Width = 97
        '
        'des
        '
        Me.des.Caption = "始发地"
        Me.des.FieldName = "des"
        Me.des.Name = "des"
        Me.des.Visible = True
        Me.des.VisibleIndex = 2
        Me.des.Width = 57
        '
        'dep
        '
        Me.dep.Caption = "目的地"
        Me.dep.FieldName = "dep"
        Me.dep.Name = "dep"
        Me.dep.Visible = True
        Me.dep.VisibleIndex = 3
        Me.dep.Width = 56
        '
        'taketime
        '
        Me.taketime.Caption = "取货时间"
        Me.taketime.FieldName = "taketime"
        Me.taketime.Name = "taketime"
        Me.taketime.Visible = True
        Me.taketime.VisibleIndex = 4
        Me.taketime.Width = 88
        '
        'sendtime
        '
        Me.sendtime.Caption = "送货时间"
        Me.sendtime.FieldName = "sendtime"
        Me.sendtime.Name = "sendtime"
        Me.sendtime.Visible = True
        Me.sendtime.VisibleIndex = 5
        Me.sendtime.Width = 101
        '
        'cargotype
        '
        Me.cargotype.Caption = "货品属性"
        Me.cargotype.FieldName = "cargotype"
        Me.cargotype.Name = "cargotype"
        Me.cargotype.Visible = True
        Me.cargotype.VisibleIndex = 6
        '
        'cargoname
        '
        Me.cargoname.Caption = "品名"
        Me.cargoname.FieldName = "cargoname"
        Me.cargoname.Name = "cargoname"
        Me.cargoname.Visible = True
        Me.cargoname.VisibleIndex = 7
        '
        'package
        '
        Me.package.Caption = "包装方式"
        Me.package.FieldName = "package"
        Me.package.Name = "package"
        Me.package.Visible = True
        Me.package.VisibleIndex = 8
        '
        'pcs
        '
        Me.pcs.Caption = "件数"
        Me.pcs.FieldName = "pcs"
        Me.pcs.Name = "pcs"
        Me.pcs.Visible = True
        Me.pcs.VisibleIndex = 9
        '
        'vol
        '
        Me.vol.Caption = "体积"
        Me.vol.FieldName = "vol"
        Me.vol.Name = "vol"
        Me.vol.Visible = True
        Me.vol.VisibleIndex = 10
        '
        'wt
        '
        Me.wt.Caption = "重量"
        Me.wt.FieldName = "wt"
        Me.wt.Name = "wt"
        Me.wt.Visible = True
        Me.wt.VisibleIndex = 11
        '
        'optype
        '
        Me.optype.Caption = "操作类型"
        Me.optype.FieldName = "optype"
        Me.optype.Name = "optype"
        Me.optype.Visible = True
        Me.optype.VisibleIndex = 12
        '
        'paytype
        '
        Me.paytype.Caption = "付款方式"
        Me.paytype.FieldName = "paytype"
        Me.paytype.Name = "paytype"
        Me.paytype.Visible = True
        Me.paytype.VisibleIndex = 13
        '
        'consignorname
        '
        Me.consignorname.Caption = "发货客户"
        Me.consignorname.FieldName = "consignorname"
        Me.consignorname.Name = "consignorname"
        Me.consignorname.Visible = True
        Me.consignorname.VisibleIndex = 14
        '
        'consignortel
        '
        Me.consignortel.Caption = "发货电话"
        Me.consignortel.FieldName = "consignortel"
        Me.consignortel.Name = "consignortel"
        Me.consignortel.Visible = True
        Me.consignortel.VisibleIndex = 15
        '
        'consignorman
        '
        Me.consignorman.Caption = "发货人"
        Me.consignorman.FieldName = "consignorman"
        Me.consignorman.Name = "consignorman"
        Me.consignorman.Visible = True
        Me.consignorman.VisibleIndex = 16
        '
        'consignoradd
        '
        Me.consignoradd.Caption = "发货地址"
        Me.consignoradd.FieldName = "consignoradd"
        Me.consignoradd.Name = "consignoradd"
        Me.consignoradd.Visible = True
        Me.consignoradd.VisibleIndex = 17
        '
        'consigneename
        '
        Me.consigneename.Caption = "收货客户"
        Me.consigneename.FieldName = "consigneename"
        Me.consigneename.Name = "consigneename"
        Me.consigneename.Visible = True
        Me.consigneename.VisibleIndex = 18
        '
        'consigneetel
        '
        Me.consigneetel.Caption = "收货电话"
        Me.consigneetel.FieldName = "consigneetel"
        Me.consigneetel.Name = "consigneetel"
        Me.consigneetel.Visible = True
        Me.consigneetel.VisibleIndex = 19
        '
        'consigneeman
        '
        Me.consigneeman.Caption = "收货人"
        Me.consigneeman.FieldName = "consigneeman"
        Me.consigneeman.Name = "consigneeman"
        Me.consigneeman.Visible = True
        Me.consigneeman.VisibleIndex = 20
        '
        'consigneeaddr
        '
        Me.consigneeaddr.Caption = "收货地址"
        Me.consigneeaddr.FieldName = "consigneeaddr"
        Me.consigneeaddr.Name = "consigneeaddr"
        Me.consigneeaddr.Visible = True
        Me.consigneeaddr.VisibleIndex = 21
        '
        'mem
        '
        Me.mem.Caption = "备注"
        Me.mem.FieldName = "mem"
        Me.mem.Name = "mem"
        Me.mem.Visible = True
        Me.mem.VisibleIndex = 22
        '
        'FormLoadExcel
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(776, 447)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "FormLoadExcel"
        Me.Text = "导入Excel"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
