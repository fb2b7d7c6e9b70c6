<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormPriceInfo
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
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents t_mnemonic As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_mlg As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents s_pricetype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents t_min As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_max As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_price As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_pricename As DevExpress.XtraEditors.TextEdit
    Friend WithEvents s_transportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_mlg As System.Windows.Forms.Label
    Friend WithEvents t_des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_mototype As DevExpress.XtraEditors.ButtonEdit
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它，它不是
    '手动修改所能做到的。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormPriceInfo))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.t_des = New DevExpress.XtraEditors.ButtonEdit
        Me.t_mototype = New DevExpress.XtraEditors.ButtonEdit
        Me.t_dep = New DevExpress.XtraEditors.ButtonEdit
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_price = New DevExpress.XtraEditors.CalcEdit
        Me.t_max = New DevExpress.XtraEditors.CalcEdit
        Me.t_min = New DevExpress.XtraEditors.CalcEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.s_pricetype = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_mlg = New DevExpress.XtraEditors.CalcEdit
        Me.b_mlg = New System.Windows.Forms.Label
        Me.s_transportType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_mnemonic = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_pricename = New DevExpress.XtraEditors.TextEdit
        Me.t_code = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mototype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_max.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_min.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_pricetype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mnemonic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_pricename.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 192)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(616, 40)
        Me.PanelControl2.TabIndex = 2
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(88, 23)
        Me.l_id.TabIndex = 10
        Me.l_id.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(528, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(272, 8)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "保存"
        '
        't_des
        '
        Me.t_des.EditValue = ""
        Me.t_des.Location = New System.Drawing.Point(224, 32)
        Me.t_des.Name = "t_des"
        Me.t_des.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_des.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_des.Properties.Appearance.Options.UseBackColor = True
        Me.t_des.Properties.Appearance.Options.UseFont = True
        Me.t_des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_des.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_des.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_des.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_des.Size = New System.Drawing.Size(80, 20)
        Me.t_des.TabIndex = 6
        '
        't_mototype
        '
        Me.t_mototype.EditValue = ""
        Me.t_mototype.Location = New System.Drawing.Point(528, 8)
        Me.t_mototype.Name = "t_mototype"
        Me.t_mototype.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_mototype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mototype.Properties.Appearance.Options.UseBackColor = True
        Me.t_mototype.Properties.Appearance.Options.UseFont = True
        Me.t_mototype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_mototype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mototype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mototype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mototype.Size = New System.Drawing.Size(80, 20)
        Me.t_mototype.TabIndex = 26
        '
        't_dep
        '
        Me.t_dep.EditValue = ""
        Me.t_dep.Location = New System.Drawing.Point(376, 32)
        Me.t_dep.Name = "t_dep"
        Me.t_dep.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_dep.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_dep.Properties.Appearance.Options.UseBackColor = True
        Me.t_dep.Properties.Appearance.Options.UseFont = True
        Me.t_dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_dep.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_dep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dep.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dep.Size = New System.Drawing.Size(80, 20)
        Me.t_dep.TabIndex = 7
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 80)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(536, 104)
        Me.t_mem.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "备    注："
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label3.Location = New System.Drawing.Point(464, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "车辆类型："
        '
        't_price
        '
        Me.t_price.Location = New System.Drawing.Point(528, 56)
        Me.t_price.Name = "t_price"
        Me.t_price.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_price.Properties.Appearance.Options.UseFont = True
        Me.t_price.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_price.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_price.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.t_price.Properties.EditFormat.FormatString = "0.00"
        Me.t_price.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_price.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_price.Properties.NullText = "0.00"
        Me.t_price.Properties.Precision = 2
        Me.t_price.Size = New System.Drawing.Size(80, 20)
        Me.t_price.TabIndex = 11
        '
        't_max
        '
        Me.t_max.Location = New System.Drawing.Point(376, 56)
        Me.t_max.Name = "t_max"
        Me.t_max.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_max.Properties.Appearance.Options.UseFont = True
        Me.t_max.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_max.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_max.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.t_max.Properties.EditFormat.FormatString = "0.00"
        Me.t_max.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_max.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_max.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_max.Properties.NullText = "0.00"
        Me.t_max.Properties.Precision = 2
        Me.t_max.Size = New System.Drawing.Size(80, 20)
        Me.t_max.TabIndex = 10
        '
        't_min
        '
        Me.t_min.Location = New System.Drawing.Point(224, 56)
        Me.t_min.Name = "t_min"
        Me.t_min.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_min.Properties.Appearance.Options.UseFont = True
        Me.t_min.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_min.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_min.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.t_min.Properties.EditFormat.FormatString = "0.00"
        Me.t_min.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_min.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_min.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_min.Properties.NullText = "0.00"
        Me.t_min.Properties.Precision = 2
        Me.t_min.Size = New System.Drawing.Size(80, 20)
        Me.t_min.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label13.Location = New System.Drawing.Point(464, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 16)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "价    格："
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label12.Location = New System.Drawing.Point(312, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "最 大 值："
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label11.Location = New System.Drawing.Point(160, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 16)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "最 小 值："
        '
        's_pricetype
        '
        Me.s_pricetype.EditValue = ""
        Me.s_pricetype.Location = New System.Drawing.Point(72, 56)
        Me.s_pricetype.Name = "s_pricetype"
        Me.s_pricetype.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_pricetype.Properties.Appearance.Options.UseFont = True
        Me.s_pricetype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_pricetype.Properties.Items.AddRange(New Object() {"", "体积", "重量", "整车"})
        Me.s_pricetype.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.s_pricetype.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_pricetype.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_pricetype.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_pricetype.Size = New System.Drawing.Size(80, 20)
        Me.s_pricetype.TabIndex = 8
        '
        't_mlg
        '
        Me.t_mlg.Location = New System.Drawing.Point(528, 32)
        Me.t_mlg.Name = "t_mlg"
        Me.t_mlg.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mlg.Properties.Appearance.Options.UseFont = True
        Me.t_mlg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_mlg.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_mlg.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.t_mlg.Properties.EditFormat.FormatString = "0.00"
        Me.t_mlg.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mlg.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mlg.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mlg.Properties.NullText = "0.00"
        Me.t_mlg.Properties.Precision = 2
        Me.t_mlg.Size = New System.Drawing.Size(80, 20)
        Me.t_mlg.TabIndex = 7
        '
        'b_mlg
        '
        Me.b_mlg.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b_mlg.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_mlg.ForeColor = System.Drawing.Color.Blue
        Me.b_mlg.Location = New System.Drawing.Point(464, 40)
        Me.b_mlg.Name = "b_mlg"
        Me.b_mlg.Size = New System.Drawing.Size(68, 16)
        Me.b_mlg.TabIndex = 17
        Me.b_mlg.Text = "计算里程："
        '
        's_transportType
        '
        Me.s_transportType.EditValue = ""
        Me.s_transportType.Location = New System.Drawing.Point(72, 32)
        Me.s_transportType.Name = "s_transportType"
        Me.s_transportType.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s_transportType.Properties.Appearance.Options.UseFont = True
        Me.s_transportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.s_transportType.Properties.Items.AddRange(New Object() {"", "国内", "省/市内", "国际运输"})
        Me.s_transportType.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.s_transportType.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.s_transportType.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.s_transportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.s_transportType.Size = New System.Drawing.Size(80, 20)
        Me.s_transportType.TabIndex = 5
        '
        't_mnemonic
        '
        Me.t_mnemonic.EditValue = ""
        Me.t_mnemonic.Location = New System.Drawing.Point(376, 8)
        Me.t_mnemonic.Name = "t_mnemonic"
        Me.t_mnemonic.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mnemonic.Properties.Appearance.Options.UseFont = True
        Me.t_mnemonic.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mnemonic.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mnemonic.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mnemonic.Size = New System.Drawing.Size(80, 20)
        Me.t_mnemonic.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label9.Location = New System.Drawing.Point(312, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "目 的 地："
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label8.Location = New System.Drawing.Point(312, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "助 记 符："
        '
        't_pricename
        '
        Me.t_pricename.EditValue = ""
        Me.t_pricename.Location = New System.Drawing.Point(224, 8)
        Me.t_pricename.Name = "t_pricename"
        Me.t_pricename.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_pricename.Properties.Appearance.Options.UseFont = True
        Me.t_pricename.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_pricename.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pricename.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pricename.Size = New System.Drawing.Size(80, 20)
        Me.t_pricename.TabIndex = 2
        '
        't_code
        '
        Me.t_code.EditValue = ""
        Me.t_code.Enabled = False
        Me.t_code.Location = New System.Drawing.Point(72, 8)
        Me.t_code.Name = "t_code"
        Me.t_code.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_code.Properties.Appearance.Options.UseFont = True
        Me.t_code.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_code.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_code.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_code.Size = New System.Drawing.Size(80, 20)
        Me.t_code.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.Location = New System.Drawing.Point(160, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "始 发 地："
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "运输范围："
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "报价方式："
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.Location = New System.Drawing.Point(160, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "报价名称："
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "编    号："
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.t_mototype)
        Me.PanelControl1.Controls.Add(Me.t_dep)
        Me.PanelControl1.Controls.Add(Me.t_mem)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.t_price)
        Me.PanelControl1.Controls.Add(Me.t_max)
        Me.PanelControl1.Controls.Add(Me.t_min)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.s_pricetype)
        Me.PanelControl1.Controls.Add(Me.t_mlg)
        Me.PanelControl1.Controls.Add(Me.b_mlg)
        Me.PanelControl1.Controls.Add(Me.s_transportType)
        Me.PanelControl1.Controls.Add(Me.t_mnemonic)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.t_pricename)
        Me.PanelControl1.Controls.Add(Me.t_code)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(616, 192)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'FormPriceInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(616, 237)
        Me.PanelControl1.Controls.Add(Me.t_des)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormPriceInfo"
        Me.Text = "自动报价信息"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.t_des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mototype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_max.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_min.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_pricetype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mlg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_transportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mnemonic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_pricename.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
