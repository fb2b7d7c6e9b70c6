<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOrderCargo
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
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_wt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_pcs As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents t_package As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_cargoname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_vol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents l_orderno As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormOrderCargo))
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.t_vol = New DevExpress.XtraEditors.CalcEdit
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_wt = New DevExpress.XtraEditors.CalcEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_pcs = New DevExpress.XtraEditors.SpinEdit
        Me.t_package = New DevExpress.XtraEditors.ButtonEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.t_cargoname = New DevExpress.XtraEditors.TextEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_orderno = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.l_id = New System.Windows.Forms.Label
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_wt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_pcs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_cargoname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl5.Appearance.Options.UseBorderColor = True
        Me.GroupControl5.Controls.Add(Me.t_vol)
        Me.GroupControl5.Controls.Add(Me.t_mem)
        Me.GroupControl5.Controls.Add(Me.Label4)
        Me.GroupControl5.Controls.Add(Me.t_wt)
        Me.GroupControl5.Controls.Add(Me.Label3)
        Me.GroupControl5.Controls.Add(Me.Label2)
        Me.GroupControl5.Controls.Add(Me.t_pcs)
        Me.GroupControl5.Controls.Add(Me.t_package)
        Me.GroupControl5.Controls.Add(Me.Label1)
        Me.GroupControl5.Controls.Add(Me.Label31)
        Me.GroupControl5.Controls.Add(Me.t_cargoname)
        Me.GroupControl5.Controls.Add(Me.Label23)
        Me.GroupControl5.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(280, 174)
        Me.GroupControl5.TabIndex = 10
        '
        't_vol
        '
        Me.t_vol.Location = New System.Drawing.Point(192, 64)
        Me.t_vol.Name = "t_vol"
        Me.t_vol.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_vol.Properties.Appearance.Options.UseFont = True
        Me.t_vol.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_vol.Properties.EditFormat.FormatString = "0.00"
        Me.t_vol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_vol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_vol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_vol.Properties.NullText = "0"
        Me.t_vol.Properties.Precision = 2
        Me.t_vol.Properties.ShowCloseButton = True
        Me.t_vol.Size = New System.Drawing.Size(80, 20)
        Me.t_vol.TabIndex = 5
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(48, 88)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(224, 80)
        Me.t_mem.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "备注："
        '
        't_wt
        '
        Me.t_wt.Location = New System.Drawing.Point(48, 64)
        Me.t_wt.Name = "t_wt"
        Me.t_wt.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_wt.Properties.Appearance.Options.UseFont = True
        Me.t_wt.Properties.DisplayFormat.FormatString = "0.00"
        Me.t_wt.Properties.EditFormat.FormatString = "0.00"
        Me.t_wt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_wt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_wt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_wt.Properties.NullText = "0"
        Me.t_wt.Properties.Precision = 2
        Me.t_wt.Properties.ShowCloseButton = True
        Me.t_wt.Size = New System.Drawing.Size(80, 20)
        Me.t_wt.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(152, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "体积："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "重量："
        '
        't_pcs
        '
        Me.t_pcs.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.t_pcs.Location = New System.Drawing.Point(48, 40)
        Me.t_pcs.Name = "t_pcs"
        Me.t_pcs.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_pcs.Properties.Appearance.Options.UseFont = True
        Me.t_pcs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_pcs.Properties.IsFloatValue = False
        Me.t_pcs.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_pcs.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_pcs.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_pcs.Properties.Mask.EditMask = "N00"
        Me.t_pcs.Properties.UseCtrlIncrement = False
        Me.t_pcs.Size = New System.Drawing.Size(80, 20)
        Me.t_pcs.TabIndex = 2
        '
        't_package
        '
        Me.t_package.EditValue = ""
        Me.t_package.Location = New System.Drawing.Point(192, 40)
        Me.t_package.Name = "t_package"
        Me.t_package.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_package.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_package.Properties.Appearance.Options.UseBackColor = True
        Me.t_package.Properties.Appearance.Options.UseFont = True
        Me.t_package.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_package.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_package.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_package.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_package.Size = New System.Drawing.Size(80, 20)
        Me.t_package.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "件数："
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(128, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 16)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "包装方式："
        '
        't_cargoname
        '
        Me.t_cargoname.EditValue = ""
        Me.t_cargoname.Location = New System.Drawing.Point(48, 16)
        Me.t_cargoname.Name = "t_cargoname"
        Me.t_cargoname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_cargoname.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_cargoname.Properties.Appearance.Options.UseBackColor = True
        Me.t_cargoname.Properties.Appearance.Options.UseFont = True
        Me.t_cargoname.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_cargoname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_cargoname.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_cargoname.Size = New System.Drawing.Size(224, 20)
        Me.t_cargoname.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "品名："
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.l_orderno)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 168)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(280, 36)
        Me.PanelControl2.TabIndex = 21
        Me.PanelControl2.Text = "PanelControl2"
        '
        'l_orderno
        '
        Me.l_orderno.Location = New System.Drawing.Point(48, 10)
        Me.l_orderno.Name = "l_orderno"
        Me.l_orderno.Size = New System.Drawing.Size(32, 16)
        Me.l_orderno.TabIndex = 13
        Me.l_orderno.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(200, 7)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 12
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(96, 7)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 11
        Me.b_save.Text = "保存"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(32, 16)
        Me.l_id.TabIndex = 10
        Me.l_id.Visible = False
        '
        'FormOrderCargo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(280, 205)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl5)
        Me.Name = "FormOrderCargo"
        Me.Text = "货品信息明细"
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_wt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_pcs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_cargoname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
