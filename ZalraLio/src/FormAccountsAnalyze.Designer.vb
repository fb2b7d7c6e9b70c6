<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccountsAnalyze
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents t_signTag As DevExpress.XtraEditors.ComboBoxEdit

    Friend WithEvents t_overFlag As DevExpress.XtraEditors.ComboBoxEdit

    Friend WithEvents t_checkFlag As DevExpress.XtraEditors.ComboBoxEdit

    Friend WithEvents t_signDate2 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_signDate1 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents Label8 As System.Windows.Forms.Label

    Friend WithEvents t_overDate2 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_overDate1 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_checkDate2 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_checkDate1 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_inptdate2 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_inptdate1 As DevExpress.XtraEditors.DateEdit

    Friend WithEvents t_overNo As DevExpress.XtraEditors.TextEdit

    Friend WithEvents t_debitCredit As DevExpress.XtraEditors.ComboBoxEdit

    Friend WithEvents t_orderno As DevExpress.XtraEditors.TextEdit

    Friend WithEvents t_customerNo As DevExpress.XtraEditors.ButtonEdit

    Friend WithEvents Label29 As System.Windows.Forms.Label

    Friend WithEvents Label28 As System.Windows.Forms.Label

    Friend WithEvents Label25 As System.Windows.Forms.Label

    Friend WithEvents Label26 As System.Windows.Forms.Label

    Friend WithEvents Label23 As System.Windows.Forms.Label

    Friend WithEvents Label17 As System.Windows.Forms.Label

    Friend WithEvents Label7 As System.Windows.Forms.Label

    Friend WithEvents Label16 As System.Windows.Forms.Label

    Friend WithEvents Label15 As System.Windows.Forms.Label

    Friend WithEvents t_feeTypeNo As DevExpress.XtraEditors.ButtonEdit

    Friend WithEvents Label14 As System.Windows.Forms.Label

    Friend WithEvents Label9 As System.Windows.Forms.Label

    Friend WithEvents Label10 As System.Windows.Forms.Label

    Friend WithEvents Label6 As System.Windows.Forms.Label

    Friend WithEvents Label30 As System.Windows.Forms.Label

    Friend WithEvents Label33 As System.Windows.Forms.Label

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl

    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl

    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    Friend WithEvents totalbalance_tb As DevExpress.XtraEditors.CalcEdit

    Friend WithEvents Label2 As System.Windows.Forms.Label

    Friend WithEvents totalcredit_tb As DevExpress.XtraEditors.CalcEdit

    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents totaldebit_tb As DevExpress.XtraEditors.CalcEdit

    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAccountsAnalyze))
        Me.t_signTag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_overFlag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_checkFlag = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_signDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_signDate1 = New DevExpress.XtraEditors.DateEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_overDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_overDate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_checkDate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_checkDate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptdate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptdate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_overNo = New DevExpress.XtraEditors.TextEdit
        Me.t_debitCredit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_orderno = New DevExpress.XtraEditors.TextEdit
        Me.t_customerNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.t_feeTypeNo = New DevExpress.XtraEditors.ButtonEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.totalbalance_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.totalcredit_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.totaldebit_tb = New DevExpress.XtraEditors.CalcEdit
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.t_signTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_signDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_checkDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_overNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_debitCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_customerNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.totalbalance_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totalcredit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totaldebit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        't_signTag
        '
        Me.t_signTag.EditValue = ""
        Me.t_signTag.Location = New System.Drawing.Point(560, 88)
        Me.t_signTag.Name = "t_signTag"
        Me.t_signTag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signTag.Properties.Appearance.Options.UseFont = True
        Me.t_signTag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signTag.Properties.Items.AddRange(New Object() {"", "1/已签字", "0/未签字"})
        Me.t_signTag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_signTag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signTag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signTag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_signTag.Size = New System.Drawing.Size(80, 20)
        Me.t_signTag.TabIndex = 25
        '
        't_overFlag
        '
        Me.t_overFlag.EditValue = ""
        Me.t_overFlag.Location = New System.Drawing.Point(560, 64)
        Me.t_overFlag.Name = "t_overFlag"
        Me.t_overFlag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overFlag.Properties.Appearance.Options.UseFont = True
        Me.t_overFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overFlag.Properties.Items.AddRange(New Object() {"", "1/已销帐", "0/未销帐"})
        Me.t_overFlag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_overFlag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overFlag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_overFlag.Size = New System.Drawing.Size(80, 20)
        Me.t_overFlag.TabIndex = 20
        '
        't_checkFlag
        '
        Me.t_checkFlag.EditValue = ""
        Me.t_checkFlag.Location = New System.Drawing.Point(560, 40)
        Me.t_checkFlag.Name = "t_checkFlag"
        Me.t_checkFlag.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkFlag.Properties.Appearance.Options.UseFont = True
        Me.t_checkFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkFlag.Properties.Items.AddRange(New Object() {"", "1/已对帐", "0/未对帐"})
        Me.t_checkFlag.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_checkFlag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkFlag.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_checkFlag.Size = New System.Drawing.Size(80, 20)
        Me.t_checkFlag.TabIndex = 15
        '
        't_signDate2
        '
        Me.t_signDate2.EditValue = ""
        Me.t_signDate2.Location = New System.Drawing.Point(376, 88)
        Me.t_signDate2.Name = "t_signDate2"
        Me.t_signDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signDate2.Properties.Appearance.Options.UseFont = True
        Me.t_signDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signDate2.Properties.HideSelection = False
        Me.t_signDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_signDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_signDate2.TabIndex = 24
        '
        't_signDate1
        '
        Me.t_signDate1.EditValue = ""
        Me.t_signDate1.Location = New System.Drawing.Point(248, 88)
        Me.t_signDate1.Name = "t_signDate1"
        Me.t_signDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_signDate1.Properties.Appearance.Options.UseFont = True
        Me.t_signDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_signDate1.Properties.HideSelection = False
        Me.t_signDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_signDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_signDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_signDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_signDate1.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(184, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "签字日期："
        '
        't_overDate2
        '
        Me.t_overDate2.EditValue = ""
        Me.t_overDate2.Location = New System.Drawing.Point(376, 64)
        Me.t_overDate2.Name = "t_overDate2"
        Me.t_overDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overDate2.Properties.Appearance.Options.UseFont = True
        Me.t_overDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overDate2.Properties.HideSelection = False
        Me.t_overDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_overDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_overDate2.TabIndex = 19
        '
        't_overDate1
        '
        Me.t_overDate1.EditValue = ""
        Me.t_overDate1.Location = New System.Drawing.Point(248, 64)
        Me.t_overDate1.Name = "t_overDate1"
        Me.t_overDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overDate1.Properties.Appearance.Options.UseFont = True
        Me.t_overDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_overDate1.Properties.HideSelection = False
        Me.t_overDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_overDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_overDate1.TabIndex = 18
        '
        't_checkDate2
        '
        Me.t_checkDate2.EditValue = ""
        Me.t_checkDate2.Location = New System.Drawing.Point(376, 40)
        Me.t_checkDate2.Name = "t_checkDate2"
        Me.t_checkDate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkDate2.Properties.Appearance.Options.UseFont = True
        Me.t_checkDate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkDate2.Properties.HideSelection = False
        Me.t_checkDate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_checkDate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkDate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkDate2.Size = New System.Drawing.Size(96, 20)
        Me.t_checkDate2.TabIndex = 14
        '
        't_checkDate1
        '
        Me.t_checkDate1.EditValue = ""
        Me.t_checkDate1.Location = New System.Drawing.Point(248, 40)
        Me.t_checkDate1.Name = "t_checkDate1"
        Me.t_checkDate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_checkDate1.Properties.Appearance.Options.UseFont = True
        Me.t_checkDate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_checkDate1.Properties.HideSelection = False
        Me.t_checkDate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_checkDate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_checkDate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_checkDate1.Size = New System.Drawing.Size(96, 20)
        Me.t_checkDate1.TabIndex = 13
        '
        't_inptdate2
        '
        Me.t_inptdate2.EditValue = ""
        Me.t_inptdate2.Location = New System.Drawing.Point(376, 16)
        Me.t_inptdate2.Name = "t_inptdate2"
        Me.t_inptdate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdate2.Properties.Appearance.Options.UseFont = True
        Me.t_inptdate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdate2.Properties.HideSelection = False
        Me.t_inptdate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_inptdate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdate2.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdate2.TabIndex = 9
        '
        't_inptdate1
        '
        Me.t_inptdate1.EditValue = ""
        Me.t_inptdate1.Location = New System.Drawing.Point(248, 16)
        Me.t_inptdate1.Name = "t_inptdate1"
        Me.t_inptdate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdate1.Properties.Appearance.Options.UseFont = True
        Me.t_inptdate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdate1.Properties.HideSelection = False
        Me.t_inptdate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_inptdate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdate1.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdate1.TabIndex = 8
        '
        't_overNo
        '
        Me.t_overNo.EditValue = ""
        Me.t_overNo.Location = New System.Drawing.Point(72, 40)
        Me.t_overNo.Name = "t_overNo"
        Me.t_overNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_overNo.Properties.Appearance.Options.UseFont = True
        Me.t_overNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_overNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_overNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_overNo.Size = New System.Drawing.Size(96, 20)
        Me.t_overNo.TabIndex = 16
        '
        't_debitCredit
        '
        Me.t_debitCredit.EditValue = ""
        Me.t_debitCredit.Location = New System.Drawing.Point(560, 16)
        Me.t_debitCredit.Name = "t_debitCredit"
        Me.t_debitCredit.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_debitCredit.Properties.Appearance.Options.UseFont = True
        Me.t_debitCredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_debitCredit.Properties.Items.AddRange(New Object() {"", "1/应收", "0/应付"})
        Me.t_debitCredit.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_debitCredit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_debitCredit.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_debitCredit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_debitCredit.Size = New System.Drawing.Size(80, 20)
        Me.t_debitCredit.TabIndex = 10
        '
        't_orderno
        '
        Me.t_orderno.EditValue = ""
        Me.t_orderno.Location = New System.Drawing.Point(72, 16)
        Me.t_orderno.Name = "t_orderno"
        Me.t_orderno.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_orderno.Properties.Appearance.Options.UseFont = True
        Me.t_orderno.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_orderno.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_orderno.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_orderno.Size = New System.Drawing.Size(96, 20)
        Me.t_orderno.TabIndex = 6
        '
        't_customerNo
        '
        Me.t_customerNo.EditValue = ""
        Me.t_customerNo.Location = New System.Drawing.Point(72, 64)
        Me.t_customerNo.Name = "t_customerNo"
        Me.t_customerNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_customerNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_customerNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_customerNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_customerNo.Size = New System.Drawing.Size(96, 21)
        Me.t_customerNo.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(8, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 16)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "费用对象："
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(512, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 94
        Me.Label28.Text = "收/付："
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(352, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 79
        Me.Label25.Text = "—"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(184, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 16)
        Me.Label26.TabIndex = 78
        Me.Label26.Text = "制单日期："
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(496, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 73
        Me.Label23.Text = "销帐状态："
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(8, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "销帐编号："
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(352, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "—"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(184, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "销帐日期："
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(496, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "对帐状态："
        '
        't_feeTypeNo
        '
        Me.t_feeTypeNo.EditValue = ""
        Me.t_feeTypeNo.Location = New System.Drawing.Point(72, 88)
        Me.t_feeTypeNo.Name = "t_feeTypeNo"
        Me.t_feeTypeNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_feeTypeNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.t_feeTypeNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_feeTypeNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_feeTypeNo.Size = New System.Drawing.Size(96, 21)
        Me.t_feeTypeNo.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(496, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "签字状态："
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(352, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "—"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(184, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "对帐日期："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(352, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "—"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(8, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "订单编号："
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(8, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 16)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "费用类型："
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_signTag)
        Me.GroupControl2.Controls.Add(Me.t_overFlag)
        Me.GroupControl2.Controls.Add(Me.t_checkFlag)
        Me.GroupControl2.Controls.Add(Me.t_signDate2)
        Me.GroupControl2.Controls.Add(Me.t_signDate1)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.t_overDate2)
        Me.GroupControl2.Controls.Add(Me.t_overDate1)
        Me.GroupControl2.Controls.Add(Me.t_checkDate2)
        Me.GroupControl2.Controls.Add(Me.t_checkDate1)
        Me.GroupControl2.Controls.Add(Me.t_inptdate2)
        Me.GroupControl2.Controls.Add(Me.t_inptdate1)
        Me.GroupControl2.Controls.Add(Me.t_overNo)
        Me.GroupControl2.Controls.Add(Me.t_debitCredit)
        Me.GroupControl2.Controls.Add(Me.t_orderno)
        Me.GroupControl2.Controls.Add(Me.t_customerNo)
        Me.GroupControl2.Controls.Add(Me.Label29)
        Me.GroupControl2.Controls.Add(Me.Label28)
        Me.GroupControl2.Controls.Add(Me.Label25)
        Me.GroupControl2.Controls.Add(Me.Label26)
        Me.GroupControl2.Controls.Add(Me.Label23)
        Me.GroupControl2.Controls.Add(Me.Label17)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.Label16)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.t_feeTypeNo)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Controls.Add(Me.Label30)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(648, 120)
        Me.GroupControl2.TabIndex = 20
        Me.GroupControl2.Text = "查询条件"
        '
        'Grid
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 168)
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GV
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(648, 272)
        Me.Grid.TabIndex = 146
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
        Me.GV.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.b_clear)
        Me.GroupBox1.Controls.Add(Me.b_quit)
        Me.GroupBox1.Controls.Add(Me.b_search)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 48)
        Me.GroupBox1.TabIndex = 147
        Me.GroupBox1.TabStop = False
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(368, 16)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 11
        Me.b_clear.Text = "清空"
        '
        'b_quit
        '
        Me.b_quit.Image = CType(resources.GetObject("b_quit.Image"), System.Drawing.Image)
        Me.b_quit.Location = New System.Drawing.Point(560, 16)
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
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
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.TabIndex = 7
        Me.b_search.Text = "查询"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.totalbalance_tb)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.totalcredit_tb)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.totaldebit_tb)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 440)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(648, 48)
        Me.GroupBox4.TabIndex = 148
        Me.GroupBox4.TabStop = False
        '
        'totalbalance_tb
        '
        Me.totalbalance_tb.Location = New System.Drawing.Point(336, 16)
        Me.totalbalance_tb.Name = "totalbalance_tb"
        Me.totalbalance_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.totalbalance_tb.Properties.Appearance.Options.UseFont = True
        Me.totalbalance_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totalbalance_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.totalbalance_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totalbalance_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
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
        Me.totalcredit_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totalcredit_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.totalcredit_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totalcredit_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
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
        Me.totaldebit_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.totaldebit_tb.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.totaldebit_tb.Properties.EditFormat.FormatString = "0.00"
        Me.totaldebit_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.WindowsXP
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
        'FormAccountsAnalyze
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(648, 493)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "FormAccountsAnalyze"
        Me.Text = "财务统计"
        CType(Me.t_signTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_signDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_checkDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_overNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_debitCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_orderno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_customerNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.totalbalance_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totalcredit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totaldebit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
