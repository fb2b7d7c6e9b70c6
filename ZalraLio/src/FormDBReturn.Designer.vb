Option Strict Off
Option Explicit On
Partial Class FormDBReturn
	Inherits IxteTo.FormCss
#Region "Windows 窗体设计器生成的代码 "

	Public Sub New()
		MyBase.New()

		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()

	End Sub

	'Form 重写 Dispose，以清理组件列表。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents b_back As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_file As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意：以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDBReturn))
        Me.b_back = New DevExpress.XtraEditors.SimpleButton()
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton()
        Me.t_file = New DevExpress.XtraEditors.ButtonEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_back
        '
        Me.b_back.Image = CType(resources.GetObject("b_back.Image"), System.Drawing.Image)
        Me.b_back.Location = New System.Drawing.Point(50, 40)
        Me.b_back.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_back.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_back.LookAndFeel.UseWindowsXPTheme = False
        Me.b_back.Name = "b_back"
        Me.b_back.TabIndex = 79
        Me.b_back.Text = "还原"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(170, 40)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 78
        Me.b_exit.Text = "退出"
        '
        't_file
        '
        Me.t_file.EditValue = ""
        Me.t_file.Location = New System.Drawing.Point(82, 8)
        Me.t_file.Name = "t_file"
        Me.t_file.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_file.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_file.Properties.Appearance.Options.UseBackColor = True
        Me.t_file.Properties.Appearance.Options.UseFont = True
        Me.t_file.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_file.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_file.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_file.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_file.Size = New System.Drawing.Size(200, 20)
        Me.t_file.TabIndex = 77
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "文件路径："
        '
        'FormDBReturn
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(292, 69)
        Me.Controls.Add(Me.b_back)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.t_file)
        Me.Controls.Add(Me.Label3)
        Me.Name = "FormDBReturn"
        Me.Text = "数据还原"
        CType(Me.t_file.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
