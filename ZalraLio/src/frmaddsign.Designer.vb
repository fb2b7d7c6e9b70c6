<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaddsign
    Inherits IxteTo.FormCss

#Region "Windows 窗体设计器生成的代码 "

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents signTime_tb As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents signDate_tb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents signPerson_tb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents signTag_tb As DevExpress.XtraEditors.ComboBoxEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmaddsign))
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.signTime_tb = New DevExpress.XtraEditors.TimeEdit
        Me.signDate_tb = New DevExpress.XtraEditors.DateEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.signPerson_tb = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.signTag_tb = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.signTime_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.signDate_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.signPerson_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.signTag_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "签字状态："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.signTime_tb)
        Me.GroupBox1.Controls.Add(Me.signDate_tb)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.signPerson_tb)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.signTag_tb)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 80)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "签字界面"
        '
        'signTime_tb
        '
        Me.signTime_tb.EditValue = New Date(2008, 7, 16, 0, 0, 0, 0)
        Me.signTime_tb.Enabled = False
        Me.signTime_tb.Location = New System.Drawing.Point(184, 48)
        Me.signTime_tb.Name = "signTime_tb"
        Me.signTime_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.signTime_tb.Properties.Appearance.Options.UseFont = True
        Me.signTime_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.signTime_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.signTime_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.signTime_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.signTime_tb.Properties.Mask.EditMask = "HH:mm:ss"
        Me.signTime_tb.Properties.UseCtrlIncrement = False
        Me.signTime_tb.Size = New System.Drawing.Size(80, 20)
        Me.signTime_tb.TabIndex = 78
        '
        'signDate_tb
        '
        Me.signDate_tb.EditValue = ""
        Me.signDate_tb.Enabled = False
        Me.signDate_tb.Location = New System.Drawing.Point(88, 48)
        Me.signDate_tb.Name = "signDate_tb"
        Me.signDate_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.signDate_tb.Properties.Appearance.Options.UseFont = True
        Me.signDate_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.signDate_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.signDate_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.signDate_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.signDate_tb.Size = New System.Drawing.Size(96, 20)
        Me.signDate_tb.TabIndex = 77
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 76
        Me.Label12.Text = "签字时间："
        '
        'signPerson_tb
        '
        Me.signPerson_tb.EditValue = ""
        Me.signPerson_tb.Enabled = False
        Me.signPerson_tb.Location = New System.Drawing.Point(328, 24)
        Me.signPerson_tb.Name = "signPerson_tb"
        Me.signPerson_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.signPerson_tb.Properties.Appearance.Options.UseFont = True
        Me.signPerson_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.signPerson_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.signPerson_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.signPerson_tb.Size = New System.Drawing.Size(128, 20)
        Me.signPerson_tb.TabIndex = 75
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(272, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "签字人："
        '
        'signTag_tb
        '
        Me.signTag_tb.EditValue = ""
        Me.signTag_tb.Location = New System.Drawing.Point(88, 24)
        Me.signTag_tb.Name = "signTag_tb"
        Me.signTag_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.signTag_tb.Properties.Appearance.Options.UseFont = True
        Me.signTag_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.signTag_tb.Properties.Items.AddRange(New Object() {"", "1/已签字", "2/退回"})
        Me.signTag_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.signTag_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.signTag_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.signTag_tb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.signTag_tb.Size = New System.Drawing.Size(176, 20)
        Me.signTag_tb.TabIndex = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_exit)
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 48)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(336, 16)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(136, 16)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "签字"
        '
        'frmaddsign
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(480, 133)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmaddsign"
        Me.Text = "签字"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.signTime_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.signDate_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.signPerson_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.signTag_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
