Partial Class FormPackageInfo
    Inherits FormCss

    Private components As System.ComponentModel.IContainer

    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_package As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_vol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_width As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_length As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_height As DevExpress.XtraEditors.CalcEdit

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormPackageInfo))
		Me.Panel1 = New DevExpress.XtraEditors.PanelControl
		Me.t_height = New DevExpress.XtraEditors.CalcEdit
		Me.t_length = New DevExpress.XtraEditors.CalcEdit
		Me.t_width = New DevExpress.XtraEditors.CalcEdit
		Me.t_vol = New DevExpress.XtraEditors.CalcEdit
		Me.t_mem = New DevExpress.XtraEditors.MemoEdit
		Me.t_package = New DevExpress.XtraEditors.TextEdit
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
		Me.l_id = New System.Windows.Forms.Label
		Me.b_exit = New DevExpress.XtraEditors.SimpleButton
		Me.b_save = New DevExpress.XtraEditors.SimpleButton
		CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.t_height.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t_length.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t_width.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelControl2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.Panel1.Appearance.Options.UseBorderColor = True
		Me.Panel1.Controls.Add(Me.t_height)
		Me.Panel1.Controls.Add(Me.t_length)
		Me.Panel1.Controls.Add(Me.t_width)
		Me.Panel1.Controls.Add(Me.t_vol)
		Me.Panel1.Controls.Add(Me.t_mem)
		Me.Panel1.Controls.Add(Me.t_package)
		Me.Panel1.Controls.Add(Me.Label7)
		Me.Panel1.Controls.Add(Me.Label6)
		Me.Panel1.Controls.Add(Me.Label5)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
		Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(312, 136)
		Me.Panel1.TabIndex = 2
		Me.Panel1.Text = "PanelControl1"
		'
		't_height
		'
		Me.t_height.Location = New System.Drawing.Point(72, 56)
		Me.t_height.Name = "t_height"
		Me.t_height.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.t_height.Size = New System.Drawing.Size(80, 21)
		Me.t_height.TabIndex = 13
		'
		't_length
		'
		Me.t_length.Location = New System.Drawing.Point(72, 32)
		Me.t_length.Name = "t_length"
		Me.t_length.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.t_length.Size = New System.Drawing.Size(80, 21)
		Me.t_length.TabIndex = 12
		'
		't_width
		'
		Me.t_width.Location = New System.Drawing.Point(224, 32)
		Me.t_width.Name = "t_width"
		Me.t_width.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.t_width.Size = New System.Drawing.Size(80, 21)
		Me.t_width.TabIndex = 11
		'
		't_vol
		'
		Me.t_vol.Location = New System.Drawing.Point(224, 8)
		Me.t_vol.Name = "t_vol"
		Me.t_vol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.t_vol.Size = New System.Drawing.Size(80, 21)
		Me.t_vol.TabIndex = 10
		'
		't_mem
		'
		Me.t_mem.EditValue = ""
		Me.t_mem.Location = New System.Drawing.Point(72, 80)
		Me.t_mem.Name = "t_mem"
		Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.t_mem.Properties.Appearance.Options.UseFont = True
		Me.t_mem.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
		Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
		Me.t_mem.Size = New System.Drawing.Size(232, 48)
		Me.t_mem.TabIndex = 9
		'
		't_package
		'
		Me.t_package.EditValue = ""
		Me.t_package.Location = New System.Drawing.Point(72, 8)
		Me.t_package.Name = "t_package"
		Me.t_package.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.t_package.Properties.Appearance.Options.UseFont = True
		Me.t_package.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
		Me.t_package.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.t_package.Properties.LookAndFeel.UseWindowsXPTheme = False
		Me.t_package.Size = New System.Drawing.Size(80, 20)
		Me.t_package.TabIndex = 1
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(160, 40)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(68, 16)
		Me.Label7.TabIndex = 0
		Me.Label7.Text = "   宽   ："
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(8, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(68, 16)
		Me.Label6.TabIndex = 0
		Me.Label6.Text = "   长   ："
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(8, 64)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(68, 16)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "   高   ："
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(8, 88)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(68, 16)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "备    注："
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(160, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(68, 16)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "体    积："
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(68, 16)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "包装方式："
		'
		'PanelControl2
		'
		Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
		Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.PanelControl2.Appearance.Options.UseBackColor = True
		Me.PanelControl2.Appearance.Options.UseBorderColor = True
		Me.PanelControl2.Controls.Add(Me.l_id)
		Me.PanelControl2.Controls.Add(Me.b_exit)
		Me.PanelControl2.Controls.Add(Me.b_save)
		Me.PanelControl2.Location = New System.Drawing.Point(0, 136)
		Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
		Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
		Me.PanelControl2.Name = "PanelControl2"
		Me.PanelControl2.Size = New System.Drawing.Size(312, 40)
		Me.PanelControl2.TabIndex = 4
		Me.PanelControl2.Text = "PanelControl2"
		'
		'l_id
		'
		Me.l_id.Location = New System.Drawing.Point(16, 8)
		Me.l_id.Name = "l_id"
		Me.l_id.Size = New System.Drawing.Size(56, 23)
		Me.l_id.TabIndex = 10
		Me.l_id.Visible = False
		'
		'b_exit
		'
		Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
		Me.b_exit.Location = New System.Drawing.Point(184, 8)
		Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
		Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
		Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
		Me.b_exit.Name = "b_exit"
		Me.b_exit.TabIndex = 7
		Me.b_exit.Text = "退出"
		'
		'b_save
		'
		Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
		Me.b_save.Location = New System.Drawing.Point(88, 8)
		Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
		Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
		Me.b_save.LookAndFeel.UseWindowsXPTheme = False
		Me.b_save.Name = "b_save"
		Me.b_save.TabIndex = 6
		Me.b_save.Text = "保存"
		'
		'FormPackageInfo
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.ClientSize = New System.Drawing.Size(312, 174)
		Me.Controls.Add(Me.PanelControl2)
		Me.Controls.Add(Me.Panel1)
		Me.Name = "FormPackageInfo"
		Me.Text = "包装详细信息"
		CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		CType(Me.t_height.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.t_length.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.t_width.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.t_vol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.t_package.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelControl2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
