<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectPlan
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BE_Dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BE_Des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents B_Save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t_PlanNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents be_MotorNO As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents be_driver As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents be_Retinue As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_PlanTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_PlanDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_loadwt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents t_loadvol As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectPlan))
        Me.t_PlanTime = New DevExpress.XtraEditors.TimeEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.be_Retinue = New DevExpress.XtraEditors.ButtonEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.be_driver = New DevExpress.XtraEditors.ButtonEdit
        Me.be_MotorNO = New DevExpress.XtraEditors.ButtonEdit
        Me.t_PlanNO = New DevExpress.XtraEditors.TextEdit
        Me.t_PlanDate = New DevExpress.XtraEditors.DateEdit
        Me.BE_Dep = New DevExpress.XtraEditors.ButtonEdit
        Me.BE_Des = New DevExpress.XtraEditors.ButtonEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.l_id = New System.Windows.Forms.Label
        Me.Quit = New DevExpress.XtraEditors.SimpleButton
        Me.B_Save = New DevExpress.XtraEditors.SimpleButton
        Me.t_loadwt = New DevExpress.XtraEditors.CalcEdit
        Me.t_loadvol = New DevExpress.XtraEditors.CalcEdit
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.t_PlanTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.be_Retinue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.be_driver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.be_MotorNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_PlanNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_PlanDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.t_loadwt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_loadvol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        't_PlanTime
        '
        Me.t_PlanTime.EditValue = New Date(2008, 7, 19, 10, 0, 0, 0)
        Me.t_PlanTime.Location = New System.Drawing.Point(224, 104)
        Me.t_PlanTime.Name = "t_PlanTime"
        Me.t_PlanTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_PlanTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_PlanTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_PlanTime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_PlanTime.Properties.UseCtrlIncrement = False
        Me.t_PlanTime.Size = New System.Drawing.Size(112, 21)
        Me.t_PlanTime.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(176, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "承载体积："
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 141
        Me.Label13.Text = "承载重量："
        '
        'be_Retinue
        '
        Me.be_Retinue.EditValue = ""
        Me.be_Retinue.Location = New System.Drawing.Point(256, 32)
        Me.be_Retinue.Name = "be_Retinue"
        Me.be_Retinue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.be_Retinue.Size = New System.Drawing.Size(80, 21)
        Me.be_Retinue.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(176, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 139
        Me.Label6.Text = "随行人员："
        '
        'be_driver
        '
        Me.be_driver.EditValue = ""
        Me.be_driver.Location = New System.Drawing.Point(88, 32)
        Me.be_driver.Name = "be_driver"
        Me.be_driver.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.be_driver.Size = New System.Drawing.Size(80, 21)
        Me.be_driver.TabIndex = 2
        '
        'be_MotorNO
        '
        Me.be_MotorNO.EditValue = ""
        Me.be_MotorNO.Location = New System.Drawing.Point(256, 8)
        Me.be_MotorNO.Name = "be_MotorNO"
        Me.be_MotorNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.be_MotorNO.Size = New System.Drawing.Size(80, 21)
        Me.be_MotorNO.TabIndex = 1
        '
        't_PlanNO
        '
        Me.t_PlanNO.EditValue = ""
        Me.t_PlanNO.Enabled = False
        Me.t_PlanNO.Location = New System.Drawing.Point(88, 8)
        Me.t_PlanNO.Name = "t_PlanNO"
        Me.t_PlanNO.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_PlanNO.Properties.Appearance.Options.UseBackColor = True
        Me.t_PlanNO.Size = New System.Drawing.Size(80, 21)
        Me.t_PlanNO.TabIndex = 135
        '
        't_PlanDate
        '
        Me.t_PlanDate.EditValue = ""
        Me.t_PlanDate.Location = New System.Drawing.Point(112, 104)
        Me.t_PlanDate.Name = "t_PlanDate"
        Me.t_PlanDate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_PlanDate.Properties.Appearance.Options.UseFont = True
        Me.t_PlanDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_PlanDate.Properties.HideSelection = False
        Me.t_PlanDate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_PlanDate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_PlanDate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_PlanDate.Size = New System.Drawing.Size(112, 20)
        Me.t_PlanDate.TabIndex = 10
        '
        'BE_Dep
        '
        Me.BE_Dep.EditValue = ""
        Me.BE_Dep.Location = New System.Drawing.Point(256, 80)
        Me.BE_Dep.Name = "BE_Dep"
        Me.BE_Dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_Dep.Size = New System.Drawing.Size(80, 21)
        Me.BE_Dep.TabIndex = 9
        '
        'BE_Des
        '
        Me.BE_Des.EditValue = ""
        Me.BE_Des.Location = New System.Drawing.Point(88, 80)
        Me.BE_Des.Name = "BE_Des"
        Me.BE_Des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BE_Des.Size = New System.Drawing.Size(80, 21)
        Me.BE_Des.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "起始地："
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(176, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "目的地："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(176, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "车 牌 号："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "配载单号："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "计划发车时间："
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "司    机："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.l_id)
        Me.GroupBox2.Controls.Add(Me.Quit)
        Me.GroupBox2.Controls.Add(Me.B_Save)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(24, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(48, 16)
        Me.l_id.TabIndex = 120
        '
        'Quit
        '
        Me.Quit.Image = CType(resources.GetObject("Quit.Image"), System.Drawing.Image)
        Me.Quit.Location = New System.Drawing.Point(176, 16)
        Me.Quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.Quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Quit.LookAndFeel.UseWindowsXPTheme = False
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(72, 23)
        Me.Quit.TabIndex = 13
        Me.Quit.Text = "取消"
        '
        'B_Save
        '
        Me.B_Save.Image = CType(resources.GetObject("B_Save.Image"), System.Drawing.Image)
        Me.B_Save.Location = New System.Drawing.Point(88, 16)
        Me.B_Save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.B_Save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.B_Save.LookAndFeel.UseWindowsXPTheme = False
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(72, 23)
        Me.B_Save.TabIndex = 12
        Me.B_Save.Text = "保存"
        '
        't_loadwt
        '
        Me.t_loadwt.Location = New System.Drawing.Point(88, 56)
        Me.t_loadwt.Name = "t_loadwt"
        Me.t_loadwt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_loadwt.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_loadwt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadwt.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadwt.Size = New System.Drawing.Size(80, 21)
        Me.t_loadwt.TabIndex = 4
        '
        't_loadvol
        '
        Me.t_loadvol.Location = New System.Drawing.Point(256, 56)
        Me.t_loadvol.Name = "t_loadvol"
        Me.t_loadvol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_loadvol.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.t_loadvol.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_loadvol.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_loadvol.Size = New System.Drawing.Size(80, 21)
        Me.t_loadvol.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Appearance.Options.UseBorderColor = True
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.t_loadwt)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.t_loadvol)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.t_PlanDate)
        Me.Panel1.Controls.Add(Me.BE_Dep)
        Me.Panel1.Controls.Add(Me.t_PlanNO)
        Me.Panel1.Controls.Add(Me.be_MotorNO)
        Me.Panel1.Controls.Add(Me.be_driver)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.be_Retinue)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.t_PlanTime)
        Me.Panel1.Controls.Add(Me.BE_Des)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(0, 8)
        Me.Panel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel1.LookAndFeel.UseWindowsXPTheme = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 136)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Text = "PanelControl1"
        '
        'SelectPlan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(352, 190)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "SelectPlan"
        Me.Text = "配载计划信息"
        CType(Me.t_PlanTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.be_Retinue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.be_driver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.be_MotorNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_PlanNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_PlanDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.t_loadwt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_loadvol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
