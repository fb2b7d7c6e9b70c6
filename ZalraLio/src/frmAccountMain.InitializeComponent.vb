Imports IxteTo.util
Imports IxteTo.Wait


Partial Public Class frmAccountMain
    Inherits IxteTo.FormCss


#Region " Windows 窗体设计器生成的代码 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAccountMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_accountNO = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.CardView2 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.CardView3 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.totalbalance_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.totalcredit_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.totaldebit_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_money = New DevExpress.XtraEditors.CalcEdit
        Me.t_haveacc = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.t_signTag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_overFlag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_checkFlag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_credenceNo = New DevExpress.XtraEditors.TextEdit
        Me.t_signPerson = New DevExpress.XtraEditors.ButtonEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.t_signDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_signDate1 = New DevExpress.XtraEditors.DateEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_invoiceNo = New DevExpress.XtraEditors.TextEdit
        Me.t_overDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_overDate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_checkDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_checkDate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptdate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptdate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_overNo = New DevExpress.XtraEditors.TextEdit
        Me.t_checkNo = New DevExpress.XtraEditors.TextEdit
        Me.t_inputPerson = New DevExpress.XtraEditors.ButtonEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_debitCredit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_orderno = New DevExpress.XtraEditors.TextEdit
        Me.t_customerNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.t_overPerson = New DevExpress.XtraEditors.ButtonEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.t_checkPerson = New DevExpress.XtraEditors.ButtonEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.t_feeTypeNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.totalbalance_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totalcredit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totaldebit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_money.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_haveacc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_credenceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_invoiceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inputPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_debitCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_customerNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.b_accountNO, Me.SimpleButton7, Me.SimpleButton6, Me.SimpleButton4, Me.b_search, Me.SimpleButton5, Me.SimpleButton8, Me.SimpleButton9, Me.SimpleButton1, Me.SimpleButton2})
        Me.GroupBox1.Location = New System.Drawing.Point(0, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(776, 48)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'b_accountNO
        '
        Me.b_accountNO.Image = CType(resources.GetObject("b_accountNO.Image"), System.Drawing.Image)
        Me.b_accountNO.Location = New System.Drawing.Point(232, 16)
        Me.b_accountNO.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_accountNO.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_accountNO.LookAndFeel.UseWindowsXPTheme = False
        Me.b_accountNO.Name = "b_accountNO"
        Me.b_accountNO.Size = New System.Drawing.Size(80, 23)
        Me.b_accountNO.TabIndex = 30
        Me.b_accountNO.Text = "生成帐单"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Image = CType(resources.GetObject("SimpleButton7.Image"), System.Drawing.Image)
        Me.SimpleButton7.Location = New System.Drawing.Point(616, 16)
        Me.SimpleButton7.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton7.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(80, 23)
        Me.SimpleButton7.TabIndex = 29
        Me.SimpleButton7.Text = "查看订单"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Image = CType(resources.GetObject("SimpleButton6.Image"), System.Drawing.Image)
        Me.SimpleButton6.Location = New System.Drawing.Point(464, 16)
        Me.SimpleButton6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton6.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(72, 23)
        Me.SimpleButton6.TabIndex = 28
        Me.SimpleButton6.Text = "删除"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Image = CType(resources.GetObject("SimpleButton4.Image"), System.Drawing.Image)
        Me.SimpleButton4.Location = New System.Drawing.Point(704, 16)
        Me.SimpleButton4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton4.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton4.TabIndex = 27
        Me.SimpleButton4.Text = "退出"
        '
        'b_search
        '
        Me.b_search.Image = CType(resources.GetObject("b_search.Image"), System.Drawing.Image)
        Me.b_search.Location = New System.Drawing.Point(16, 16)
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.Size = New System.Drawing.Size(64, 23)
        Me.b_search.TabIndex = 16
        Me.b_search.Text = "查询"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Image = CType(resources.GetObject("SimpleButton5.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(320, 16)
        Me.SimpleButton5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton5.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton5.TabIndex = 21
        Me.SimpleButton5.Text = "对帐"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Image = CType(resources.GetObject("SimpleButton8.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(392, 16)
        Me.SimpleButton8.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton8.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton8.TabIndex = 22
        Me.SimpleButton8.Text = "销帐"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Image = CType(resources.GetObject("SimpleButton9.Image"), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(544, 16)
        Me.SimpleButton9.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton9.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton9.TabIndex = 26
        Me.SimpleButton9.Text = "拆分"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(160, 16)
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton1.TabIndex = 19
        Me.SimpleButton1.Text = "新增"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(88, 16)
        Me.SimpleButton2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButton2.TabIndex = 20
        Me.SimpleButton2.Text = "清空"
        '
        'Grid
        '
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 184)
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(776, 336)
        Me.Grid.TabIndex = 16
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV, Me.CardView1, Me.CardView2, Me.CardView3})
        '
        'GV
        '
        Me.GV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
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
        'CardView1
        '
        Me.CardView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.Grid
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsBehavior.Editable = False
        Me.CardView1.OptionsSelection.MultiSelect = True
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'CardView2
        '
        Me.CardView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CardView2.FocusedCardTopFieldIndex = 0
        Me.CardView2.GridControl = Me.Grid
        Me.CardView2.Name = "CardView2"
        Me.CardView2.OptionsBehavior.Editable = False
        Me.CardView2.OptionsSelection.MultiSelect = True
        Me.CardView2.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'CardView3
        '
        Me.CardView3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CardView3.FocusedCardTopFieldIndex = 0
        Me.CardView3.GridControl = Me.Grid
        Me.CardView3.Name = "CardView3"
        Me.CardView3.OptionsBehavior.Editable = False
        Me.CardView3.OptionsSelection.MultiSelect = True
        Me.CardView3.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.SimpleButton3, Me.SimpleButton16, Me.SimpleButton17, Me.SimpleButton18})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 520)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 48)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = CType(resources.GetObject("SimpleButton3.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(8, 16)
        Me.SimpleButton3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton3.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.TabIndex = 28
        Me.SimpleButton3.Text = "计算"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Image = CType(resources.GetObject("SimpleButton16.Image"), System.Drawing.Image)
        Me.SimpleButton16.Location = New System.Drawing.Point(248, 16)
        Me.SimpleButton16.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton16.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.TabIndex = 25
        Me.SimpleButton16.Text = "签字"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Image = CType(resources.GetObject("SimpleButton17.Image"), System.Drawing.Image)
        Me.SimpleButton17.Location = New System.Drawing.Point(168, 16)
        Me.SimpleButton17.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton17.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.TabIndex = 27
        Me.SimpleButton17.Text = "凭证"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Image = CType(resources.GetObject("SimpleButton18.Image"), System.Drawing.Image)
        Me.SimpleButton18.Location = New System.Drawing.Point(88, 16)
        Me.SimpleButton18.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton18.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.TabIndex = 24
        Me.SimpleButton18.Text = "发票"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.totalbalance_tb, Me.Label2, Me.totalcredit_tb, Me.Label1, Me.totaldebit_tb, Me.Label3})
        Me.GroupBox4.Location = New System.Drawing.Point(336, 520)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(440, 48)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        '
        'totalbalance_tb
        '
        Me.totalbalance_tb.Location = New System.Drawing.Point(336, 16)
        Me.totalbalance_tb.Name = "totalbalance_tb"
        Me.totalbalance_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.totalbalance_tb.Properties.Appearance.Options.UseFont = True
        Me.totalbalance_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.totalbalance_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totalbalance_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.totalbalance_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totalbalance_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.totalbalance_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.totalbalance_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.totalbalance_tb.Properties.NullText = "0"
        Me.totalbalance_tb.Properties.Precision = 2
        Me.totalbalance_tb.Properties.ShowCloseButton = True
        Me.totalbalance_tb.Size = New System.Drawing.Size(96, 20)
        Me.totalbalance_tb.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(288, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "总余额："
        '
        'totalcredit_tb
        '
        Me.totalcredit_tb.Location = New System.Drawing.Point(192, 16)
        Me.totalcredit_tb.Name = "totalcredit_tb"
        Me.totalcredit_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.totalcredit_tb.Properties.Appearance.Options.UseFont = True
        Me.totalcredit_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.totalcredit_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totalcredit_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.totalcredit_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totalcredit_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.totalcredit_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.totalcredit_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.totalcredit_tb.Properties.NullText = "0"
        Me.totalcredit_tb.Properties.Precision = 2
        Me.totalcredit_tb.Properties.ShowCloseButton = True
        Me.totalcredit_tb.Size = New System.Drawing.Size(88, 20)
        Me.totalcredit_tb.TabIndex = 74
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(144, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "总成本："
        '
        'totaldebit_tb
        '
        Me.totaldebit_tb.Location = New System.Drawing.Point(56, 16)
        Me.totaldebit_tb.Name = "totaldebit_tb"
        Me.totaldebit_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.totaldebit_tb.Properties.Appearance.Options.UseFont = True
        Me.totaldebit_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.totaldebit_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totaldebit_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.totaldebit_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totaldebit_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.totaldebit_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.totaldebit_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.totaldebit_tb.Properties.NullText = "0"
        Me.totaldebit_tb.Properties.Precision = 2
        Me.totaldebit_tb.Properties.ShowCloseButton = True
        Me.totaldebit_tb.Size = New System.Drawing.Size(88, 20)
        Me.totaldebit_tb.TabIndex = 72
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "总收入："
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.t_money, Me.t_haveacc, Me.Label12, Me.t_signTag, Me.t_overFlag, Me.t_checkFlag, Me.t_credenceNo, Me.t_signPerson, Me.Label11, Me.t_signDate2, Me.t_signDate1, Me.Label8, Me.t_invoiceNo, Me.t_overDate2, Me.t_overDate1, Me.t_checkDate2, Me.t_checkDate1, Me.t_inptdate2, Me.t_inptdate1, Me.t_overNo, Me.t_checkNo, Me.t_inputPerson, Me.Label5, Me.t_debitCredit, Me.Label4, Me.t_orderno, Me.t_customerNo, Me.Label29, Me.Label28, Me.Label25, Me.Label26, Me.Label24, Me.Label23, Me.t_overPerson, Me.Label21, Me.t_checkPerson, Me.Label20, Me.Label18, Me.Label17, Me.Label7, Me.Label16, Me.Label15, Me.t_feeTypeNo, Me.Label14, Me.Label9, Me.Label10, Me.Label6, Me.Label13, Me.Label30, Me.Label33})
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(776, 136)
        Me.GroupControl2.TabIndex = 19
        Me.GroupControl2.Text = "查询条件"
        '
        't_money
        '
        Me.t_money.Location = New System.Drawing.Point(72, 112)
        Me.t_money.Name = "t_money"
        Me.t_money.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_money.Properties.Appearance.Options.UseFont = True
        Me.t_money.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_money.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.t_money.Properties.EditFormat.FormatString = "0.00"
        Me.t_money.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_money.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_money.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_money.Properties.NullText = "0"
        Me.t_money.Properties.Precision = 2
        Me.t_money.Size = New System.Drawing.Size(96, 20)
        Me.t_money.TabIndex = 129
        '
        't_haveacc
        '
        Me.t_haveacc.EditValue = ""
        Me.t_haveacc.Location = New System.Drawing.Point(72, 16)
        Me.t_haveacc.Name = "t_haveacc"
        Me.t_haveacc.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_haveacc.Properties.Appearance.Options.UseFont = True
        Me.t_haveacc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_haveacc.Properties.Items.AddRange(New Object() {"", "已入帐", "未入帐"})
        Me.t_haveacc.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_haveacc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_haveacc.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_haveacc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_haveacc.Size = New System.Drawing.Size(96, 20)
        Me.t_haveacc.TabIndex = 128
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(8, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 127
        Me.Label12.Text = "金    额："
        '
        't_signTag
        '
        Me.t_signTag.EditValue = ""
        Me.t_signTag.Location = New System.Drawing.Point(688, 112)
        Me.t_signTag.Name = "t_signTag"
        Me.t_signTag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signTag.Properties.Appearance.Options.UseFont = True
        Me.t_signTag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signTag.Properties.Items.AddRange(New Object() {"", "1/已签字", "0/未签字"})
        Me.t_signTag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_signTag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signTag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signTag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_signTag.Size = New System.Drawing.Size(80, 20)
        Me.t_signTag.TabIndex = 25
        '
        't_overFlag
        '
        Me.t_overFlag.EditValue = ""
        Me.t_overFlag.Location = New System.Drawing.Point(688, 88)
        Me.t_overFlag.Name = "t_overFlag"
        Me.t_overFlag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overFlag.Properties.Appearance.Options.UseFont = True
        Me.t_overFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overFlag.Properties.Items.AddRange(New Object() {"", "1/已销帐", "0/未销帐"})
        Me.t_overFlag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_overFlag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overFlag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_overFlag.Size = New System.Drawing.Size(80, 20)
        Me.t_overFlag.TabIndex = 20
        '
        't_checkFlag
        '
        Me.t_checkFlag.EditValue = ""
        Me.t_checkFlag.Location = New System.Drawing.Point(688, 64)
        Me.t_checkFlag.Name = "t_checkFlag"
        Me.t_checkFlag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkFlag.Properties.Appearance.Options.UseFont = True
        Me.t_checkFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkFlag.Properties.Items.AddRange(New Object() {"", "1/已对帐", "0/未对帐"})
        Me.t_checkFlag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_checkFlag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkFlag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_checkFlag.Size = New System.Drawing.Size(80, 20)
        Me.t_checkFlag.TabIndex = 15
        '
        't_credenceNo
        '
        Me.t_credenceNo.EditValue = ""
        Me.t_credenceNo.Location = New System.Drawing.Point(688, 16)
        Me.t_credenceNo.Name = "t_credenceNo"
        Me.t_credenceNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_credenceNo.Properties.Appearance.Options.UseFont = True
        Me.t_credenceNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_credenceNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_credenceNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_credenceNo.Size = New System.Drawing.Size(80, 20)
        Me.t_credenceNo.TabIndex = 5
        '
        't_signPerson
        '
        Me.t_signPerson.EditValue = ""
        Me.t_signPerson.Location = New System.Drawing.Point(232, 112)
        Me.t_signPerson.Name = "t_signPerson"
        Me.t_signPerson.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_signPerson.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_signPerson.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signPerson.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signPerson.Size = New System.Drawing.Size(96, 21)
        Me.t_signPerson.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(168, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 125
        Me.Label11.Text = "签字人员："
        '
        't_signDate2
        '
        Me.t_signDate2.EditValue = ""
        Me.t_signDate2.Location = New System.Drawing.Point(520, 112)
        Me.t_signDate2.Name = "t_signDate2"
        Me.t_signDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signDate2.Properties.Appearance.Options.UseFont = True
        Me.t_signDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signDate2.Properties.HideSelection = False
        Me.t_signDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_signDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_signDate2.TabIndex = 24
        '
        't_signDate1
        '
        Me.t_signDate1.EditValue = ""
        Me.t_signDate1.Location = New System.Drawing.Point(392, 112)
        Me.t_signDate1.Name = "t_signDate1"
        Me.t_signDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signDate1.Properties.Appearance.Options.UseFont = True
        Me.t_signDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signDate1.Properties.HideSelection = False
        Me.t_signDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_signDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_signDate1.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(328, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "签字日期："
        '
        't_invoiceNo
        '
        Me.t_invoiceNo.EditValue = ""
        Me.t_invoiceNo.Location = New System.Drawing.Point(536, 16)
        Me.t_invoiceNo.Name = "t_invoiceNo"
        Me.t_invoiceNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_invoiceNo.Properties.Appearance.Options.UseFont = True
        Me.t_invoiceNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_invoiceNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_invoiceNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_invoiceNo.Size = New System.Drawing.Size(80, 20)
        Me.t_invoiceNo.TabIndex = 4
        '
        't_overDate2
        '
        Me.t_overDate2.EditValue = ""
        Me.t_overDate2.Location = New System.Drawing.Point(520, 88)
        Me.t_overDate2.Name = "t_overDate2"
        Me.t_overDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overDate2.Properties.Appearance.Options.UseFont = True
        Me.t_overDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overDate2.Properties.HideSelection = False
        Me.t_overDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_overDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_overDate2.TabIndex = 19
        '
        't_overDate1
        '
        Me.t_overDate1.EditValue = ""
        Me.t_overDate1.Location = New System.Drawing.Point(392, 88)
        Me.t_overDate1.Name = "t_overDate1"
        Me.t_overDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overDate1.Properties.Appearance.Options.UseFont = True
        Me.t_overDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overDate1.Properties.HideSelection = False
        Me.t_overDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_overDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_overDate1.TabIndex = 18
        '
        't_checkDate2
        '
        Me.t_checkDate2.EditValue = ""
        Me.t_checkDate2.Location = New System.Drawing.Point(520, 64)
        Me.t_checkDate2.Name = "t_checkDate2"
        Me.t_checkDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkDate2.Properties.Appearance.Options.UseFont = True
        Me.t_checkDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkDate2.Properties.HideSelection = False
        Me.t_checkDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_checkDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_checkDate2.TabIndex = 14
        '
        't_checkDate1
        '
        Me.t_checkDate1.EditValue = ""
        Me.t_checkDate1.Location = New System.Drawing.Point(392, 64)
        Me.t_checkDate1.Name = "t_checkDate1"
        Me.t_checkDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkDate1.Properties.Appearance.Options.UseFont = True
        Me.t_checkDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkDate1.Properties.HideSelection = False
        Me.t_checkDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_checkDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_checkDate1.TabIndex = 13
        '
        't_inptdate2
        '
        Me.t_inptdate2.EditValue = ""
        Me.t_inptdate2.Location = New System.Drawing.Point(520, 40)
        Me.t_inptdate2.Name = "t_inptdate2"
        Me.t_inptdate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdate2.Properties.Appearance.Options.UseFont = True
        Me.t_inptdate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdate2.Properties.HideSelection = False
        Me.t_inptdate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_inptdate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdate2.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdate2.TabIndex = 9
        '
        't_inptdate1
        '
        Me.t_inptdate1.EditValue = ""
        Me.t_inptdate1.Location = New System.Drawing.Point(392, 40)
        Me.t_inptdate1.Name = "t_inptdate1"
        Me.t_inptdate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdate1.Properties.Appearance.Options.UseFont = True
        Me.t_inptdate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdate1.Properties.HideSelection = False
        Me.t_inptdate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_inptdate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdate1.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdate1.TabIndex = 8
        '
        't_overNo
        '
        Me.t_overNo.EditValue = ""
        Me.t_overNo.Location = New System.Drawing.Point(72, 88)
        Me.t_overNo.Name = "t_overNo"
        Me.t_overNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overNo.Properties.Appearance.Options.UseFont = True
        Me.t_overNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_overNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overNo.Size = New System.Drawing.Size(96, 20)
        Me.t_overNo.TabIndex = 16
        '
        't_checkNo
        '
        Me.t_checkNo.EditValue = ""
        Me.t_checkNo.Location = New System.Drawing.Point(72, 64)
        Me.t_checkNo.Name = "t_checkNo"
        Me.t_checkNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkNo.Properties.Appearance.Options.UseFont = True
        Me.t_checkNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_checkNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkNo.Size = New System.Drawing.Size(96, 20)
        Me.t_checkNo.TabIndex = 11
        '
        't_inputPerson
        '
        Me.t_inputPerson.EditValue = ""
        Me.t_inputPerson.Location = New System.Drawing.Point(232, 40)
        Me.t_inputPerson.Name = "t_inputPerson"
        Me.t_inputPerson.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_inputPerson.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_inputPerson.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inputPerson.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inputPerson.Size = New System.Drawing.Size(96, 21)
        Me.t_inputPerson.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(168, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "制单人员："
        '
        't_debitCredit
        '
        Me.t_debitCredit.EditValue = ""
        Me.t_debitCredit.Location = New System.Drawing.Point(688, 40)
        Me.t_debitCredit.Name = "t_debitCredit"
        Me.t_debitCredit.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_debitCredit.Properties.Appearance.Options.UseFont = True
        Me.t_debitCredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_debitCredit.Properties.Items.AddRange(New Object() {"", "1/应收", "0/应付"})
        Me.t_debitCredit.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_debitCredit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_debitCredit.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_debitCredit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_debitCredit.Size = New System.Drawing.Size(80, 20)
        Me.t_debitCredit.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "是否入帐："
        '
        't_orderno
        '
        Me.t_orderno.EditValue = ""
        Me.t_orderno.Location = New System.Drawing.Point(72, 40)
        Me.t_orderno.Name = "t_orderno"
        Me.t_orderno.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderno.Properties.Appearance.Options.UseFont = True
        Me.t_orderno.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_orderno.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderno.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderno.Size = New System.Drawing.Size(96, 20)
        Me.t_orderno.TabIndex = 6
        '
        't_customerNo
        '
        Me.t_customerNo.EditValue = ""
        Me.t_customerNo.Location = New System.Drawing.Point(232, 16)
        Me.t_customerNo.Name = "t_customerNo"
        Me.t_customerNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_customerNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_customerNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_customerNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_customerNo.Size = New System.Drawing.Size(96, 21)
        Me.t_customerNo.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(168, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "费用对象："
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(640, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 94
        Me.Label28.Text = "收/付："
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(496, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 79
        Me.Label25.Text = "—"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(328, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 78
        Me.Label26.Text = "制单日期："
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(488, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 76
        Me.Label24.Text = "发票号："
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(624, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 73
        Me.Label23.Text = "销帐状态："
        '
        't_overPerson
        '
        Me.t_overPerson.EditValue = ""
        Me.t_overPerson.Location = New System.Drawing.Point(232, 88)
        Me.t_overPerson.Name = "t_overPerson"
        Me.t_overPerson.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_overPerson.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_overPerson.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overPerson.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overPerson.Size = New System.Drawing.Size(96, 21)
        Me.t_overPerson.TabIndex = 17
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(168, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "销帐人员："
        '
        't_checkPerson
        '
        Me.t_checkPerson.EditValue = ""
        Me.t_checkPerson.Location = New System.Drawing.Point(232, 64)
        Me.t_checkPerson.Name = "t_checkPerson"
        Me.t_checkPerson.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_checkPerson.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_checkPerson.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkPerson.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkPerson.Size = New System.Drawing.Size(96, 21)
        Me.t_checkPerson.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(168, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "对帐人员："
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(632, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 16)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = " 凭证号："
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(8, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "销帐编号："
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(496, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "—"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(328, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "销帐日期："
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(624, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "对帐状态："
        '
        't_feeTypeNo
        '
        Me.t_feeTypeNo.EditValue = ""
        Me.t_feeTypeNo.Location = New System.Drawing.Point(392, 16)
        Me.t_feeTypeNo.Name = "t_feeTypeNo"
        Me.t_feeTypeNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_feeTypeNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_feeTypeNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_feeTypeNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_feeTypeNo.Size = New System.Drawing.Size(96, 21)
        Me.t_feeTypeNo.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(624, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "签字状态："
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(496, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "—"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(328, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "对帐日期："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(496, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "—"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "对帐编号："
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(8, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "订单编号："
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(328, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "费用类型："
        '
        'frmAccountMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(776, 573)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAccountMain"
        Me.Text = "账单管理"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.totalbalance_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totalcredit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totaldebit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_money.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_haveacc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_credenceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_invoiceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inputPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_debitCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_customerNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
