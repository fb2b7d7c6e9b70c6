<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectCargo
    Inherits IxteTo.FormCss

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Confirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BE_consignor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BE_consignee As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BE_Dep As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BE_Des As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents t_senddate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_senddate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_takedate2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_takedate1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_OrderNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_CargoName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_Address2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_Address1 As DevExpress.XtraEditors.TextEdit

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectCargo))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.t_senddate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_senddate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_takedate2 = New DevExpress.XtraEditors.DateEdit
        Me.t_takedate1 = New DevExpress.XtraEditors.DateEdit
        Me.BE_Dep = New DevExpress.XtraEditors.ButtonEdit
        Me.BE_Des = New DevExpress.XtraEditors.ButtonEdit
        Me.t_Address2 = New DevExpress.XtraEditors.TextEdit
        Me.t_Address1 = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.BE_consignee = New DevExpress.XtraEditors.ButtonEdit
        Me.BE_consignor = New DevExpress.XtraEditors.ButtonEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_CargoName = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_OrderNo = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Quit = New DevExpress.XtraEditors.SimpleButton
        Me.Confirm = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_senddate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_senddate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_takedate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_takedate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_Address2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_Address1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_consignee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BE_consignor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_CargoName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_OrderNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t_senddate2)
        Me.GroupBox1.Controls.Add(Me.t_senddate1)
        Me.GroupBox1.Controls.Add(Me.t_takedate2)
        Me.GroupBox1.Controls.Add(Me.t_takedate1)
        Me.GroupBox1.Controls.Add(Me.BE_Dep)
        Me.GroupBox1.Controls.Add(Me.BE_Des)
        Me.GroupBox1.Controls.Add(Me.t_Address2)
        Me.GroupBox1.Controls.Add(Me.t_Address1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.BE_consignee)
        Me.GroupBox1.Controls.Add(Me.BE_consignor)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.t_CargoName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.t_OrderNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 168)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "加载条件"
        '
        't_senddate2
        '
        Me.t_senddate2.EditValue = ""
        Me.t_senddate2.Location = New System.Drawing.Point(176, 40)
        Me.t_senddate2.Name = "t_senddate2"
        Me.t_senddate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_senddate2.Properties.Appearance.Options.UseFont = True
        Me.t_senddate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_senddate2.Properties.HideSelection = False
        Me.t_senddate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.t_senddate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_senddate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_senddate2.Size = New System.Drawing.Size(84, 20)
        Me.t_senddate2.TabIndex = 3
        '
        't_senddate1
        '
        Me.t_senddate1.EditValue = ""
        Me.t_senddate1.Location = New System.Drawing.Point(72, 40)
        Me.t_senddate1.Name = "t_senddate1"
        Me.t_senddate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_senddate1.Properties.Appearance.Options.UseFont = True
        Me.t_senddate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_senddate1.Properties.HideSelection = False
        Me.t_senddate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.t_senddate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_senddate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_senddate1.Size = New System.Drawing.Size(84, 20)
        Me.t_senddate1.TabIndex = 2
        '
        't_takedate2
        '
        Me.t_takedate2.EditValue = ""
        Me.t_takedate2.Location = New System.Drawing.Point(176, 16)
        Me.t_takedate2.Name = "t_takedate2"
        Me.t_takedate2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_takedate2.Properties.Appearance.Options.UseFont = True
        Me.t_takedate2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_takedate2.Properties.HideSelection = False
        Me.t_takedate2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.t_takedate2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_takedate2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_takedate2.Size = New System.Drawing.Size(84, 20)
        Me.t_takedate2.TabIndex = 1
        '
        't_takedate1
        '
        Me.t_takedate1.EditValue = ""
        Me.t_takedate1.Location = New System.Drawing.Point(72, 16)
        Me.t_takedate1.Name = "t_takedate1"
        Me.t_takedate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_takedate1.Properties.Appearance.Options.UseFont = True
        Me.t_takedate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_takedate1.Properties.HideSelection = False
        Me.t_takedate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.t_takedate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_takedate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_takedate1.Size = New System.Drawing.Size(84, 20)
        Me.t_takedate1.TabIndex = 0
        '
        'BE_Dep
        '
        Me.BE_Dep.EditValue = ""
        Me.BE_Dep.Location = New System.Drawing.Point(72, 88)
        Me.BE_Dep.Name = "BE_Dep"
        Me.BE_Dep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BE_Dep.Size = New System.Drawing.Size(80, 21)
        Me.BE_Dep.TabIndex = 7
        '
        'BE_Des
        '
        Me.BE_Des.EditValue = ""
        Me.BE_Des.Location = New System.Drawing.Point(72, 64)
        Me.BE_Des.Name = "BE_Des"
        Me.BE_Des.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BE_Des.Size = New System.Drawing.Size(80, 21)
        Me.BE_Des.TabIndex = 6
        '
        't_Address2
        '
        Me.t_Address2.EditValue = ""
        Me.t_Address2.Location = New System.Drawing.Point(72, 136)
        Me.t_Address2.Name = "t_Address2"
        Me.t_Address2.Size = New System.Drawing.Size(336, 21)
        Me.t_Address2.TabIndex = 11
        '
        't_Address1
        '
        Me.t_Address1.EditValue = ""
        Me.t_Address1.Location = New System.Drawing.Point(72, 112)
        Me.t_Address1.Name = "t_Address1"
        Me.t_Address1.Size = New System.Drawing.Size(336, 21)
        Me.t_Address1.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 133
        Me.Label11.Text = "发货地址："
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "收货地址："
        '
        'BE_consignee
        '
        Me.BE_consignee.EditValue = ""
        Me.BE_consignee.Location = New System.Drawing.Point(224, 88)
        Me.BE_consignee.Name = "BE_consignee"
        Me.BE_consignee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BE_consignee.Size = New System.Drawing.Size(184, 21)
        Me.BE_consignee.TabIndex = 9
        '
        'BE_consignor
        '
        Me.BE_consignor.EditValue = ""
        Me.BE_consignor.Location = New System.Drawing.Point(224, 64)
        Me.BE_consignor.Name = "BE_consignor"
        Me.BE_consignor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BE_consignor.Size = New System.Drawing.Size(184, 21)
        Me.BE_consignor.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(160, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 129
        Me.Label9.Text = "发货客户："
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(160, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 130
        Me.Label10.Text = "收货客户："
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "起始地："
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "目的地："
        '
        't_CargoName
        '
        Me.t_CargoName.EditValue = ""
        Me.t_CargoName.Location = New System.Drawing.Point(336, 40)
        Me.t_CargoName.Name = "t_CargoName"
        Me.t_CargoName.Size = New System.Drawing.Size(72, 21)
        Me.t_CargoName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(160, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 16)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "－"
        '
        't_OrderNo
        '
        Me.t_OrderNo.EditValue = ""
        Me.t_OrderNo.Location = New System.Drawing.Point(336, 16)
        Me.t_OrderNo.Name = "t_OrderNo"
        Me.t_OrderNo.Size = New System.Drawing.Size(72, 21)
        Me.t_OrderNo.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "取货时间："
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(160, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 16)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "－"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "送货时间："
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(272, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "订单编号："
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(272, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "货品名称："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Quit)
        Me.GroupBox2.Controls.Add(Me.Confirm)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Quit
        '
        Me.Quit.Image = CType(resources.GetObject("Quit.Image"), System.Drawing.Image)
        Me.Quit.Location = New System.Drawing.Point(208, 16)
        Me.Quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.Quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Quit.LookAndFeel.UseWindowsXPTheme = False
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(72, 23)
        Me.Quit.TabIndex = 13
        Me.Quit.Text = "取消"
        '
        'Confirm
        '
        Me.Confirm.Image = CType(resources.GetObject("Confirm.Image"), System.Drawing.Image)
        Me.Confirm.Location = New System.Drawing.Point(128, 16)
        Me.Confirm.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.Confirm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Confirm.LookAndFeel.UseWindowsXPTheme = False
        Me.Confirm.Name = "Confirm"
        Me.Confirm.Size = New System.Drawing.Size(72, 23)
        Me.Confirm.TabIndex = 12
        Me.Confirm.Text = "确定"
        '
        'SelectCargo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(432, 214)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SelectCargo"
        Me.Text = "加载待配货物"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_senddate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_senddate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_takedate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_takedate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_Dep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_Des.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_Address2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_Address1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_consignee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BE_consignor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_CargoName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_OrderNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
