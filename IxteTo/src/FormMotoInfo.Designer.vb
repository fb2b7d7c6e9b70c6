<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMotoInfo
    Inherits FormCss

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
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_motoName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_motoNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BE_motoType As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BE_driver As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_loadVol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_loadWt As DevExpress.XtraEditors.TextEdit
    Private components As System.ComponentModel.IContainer
    'Windows Form 设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMotoInfo))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.BE_driver = New DevExpress.XtraEditors.ButtonEdit
        Me.BE_motoType = New DevExpress.XtraEditors.ButtonEdit
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.t_loadVol = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_loadWt = New DevExpress.XtraEditors.TextEdit
        Me.t_motoName = New DevExpress.XtraEditors.TextEdit
        Me.t_motoNo = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BE_driver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_motoType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_loadVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_loadWt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.BE_driver)
        Me.Panel1.Controls.Add(Me.BE_motoType)
        Me.Panel1.Controls.Add(Me.t_mem)
        Me.Panel1.Controls.Add(Me.t_loadVol)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.t_loadWt)
        Me.Panel1.Controls.Add(Me.t_motoName)
        Me.Panel1.Controls.Add(Me.t_motoNo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 112)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Text = "PanelControl1"
        '
        'BE_driver
        '
        Me.BE_driver.EditValue = ""
        Me.BE_driver.Location = New System.Drawing.Point(72, 32)
        Me.BE_driver.Name = "BE_driver"
        Me.BE_driver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_driver.Size = New System.Drawing.Size(80, 21)
        Me.BE_driver.TabIndex = 17
        '
        'BE_motoType
        '
        Me.BE_motoType.EditValue = ""
        Me.BE_motoType.Location = New System.Drawing.Point(376, 8)
        Me.BE_motoType.Name = "BE_motoType"
        Me.BE_motoType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_motoType.Size = New System.Drawing.Size(80, 21)
        Me.BE_motoType.TabIndex = 16
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 56)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_mem.Properties.Appearance.Options.UseFont = True
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(384, 48)
        Me.t_mem.TabIndex = 9
        '
        't_loadVol
        '
        Me.t_loadVol.EditValue = ""
        Me.t_loadVol.Location = New System.Drawing.Point(376, 32)
        Me.t_loadVol.Name = "t_loadVol"
        Me.t_loadVol.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_loadVol.Properties.Appearance.Options.UseFont = True
        Me.t_loadVol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_loadVol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadVol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadVol.Size = New System.Drawing.Size(80, 20)
        Me.t_loadVol.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(312, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "承载体积："
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(312, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "车辆类型："
        '
        't_loadWt
        '
        Me.t_loadWt.EditValue = ""
        Me.t_loadWt.Location = New System.Drawing.Point(224, 32)
        Me.t_loadWt.Name = "t_loadWt"
        Me.t_loadWt.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_loadWt.Properties.Appearance.Options.UseFont = True
        Me.t_loadWt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_loadWt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadWt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadWt.Size = New System.Drawing.Size(80, 20)
        Me.t_loadWt.TabIndex = 5
        '
        't_motoName
        '
        Me.t_motoName.EditValue = ""
        Me.t_motoName.Location = New System.Drawing.Point(224, 8)
        Me.t_motoName.Name = "t_motoName"
        Me.t_motoName.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoName.Properties.Appearance.Options.UseFont = True
        Me.t_motoName.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_motoName.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoName.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoName.Size = New System.Drawing.Size(80, 20)
        Me.t_motoName.TabIndex = 2
        '
        't_motoNo
        '
        Me.t_motoNo.EditValue = ""
        Me.t_motoNo.Location = New System.Drawing.Point(72, 8)
        Me.t_motoNo.Name = "t_motoNo"
        Me.t_motoNo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_motoNo.Properties.Appearance.Options.UseFont = True
        Me.t_motoNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_motoNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_motoNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_motoNo.Size = New System.Drawing.Size(80, 20)
        Me.t_motoNo.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(160, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "承载重量："
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "司    机："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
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
        Me.Label2.Text = "车辆名称："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "车 牌 号："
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
        Me.PanelControl2.Location = New System.Drawing.Point(0, 112)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(464, 40)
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
        Me.b_exit.Location = New System.Drawing.Point(248, 8)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 7
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(152, 8)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "保存"
        '
        'FormMotoInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(464, 150)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormMotoInfo"
        Me.Text = "车辆详细信息"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.BE_driver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_motoType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_loadVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_loadWt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_motoNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
