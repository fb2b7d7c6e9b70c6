<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDoingUpload
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_ok As DevExpress.XtraEditors.SimpleButton

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDoingUpload))
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_ok = New DevExpress.XtraEditors.SimpleButton
        Me.b_clear = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "是否确定上传数据？"
        '
        'b_ok
        '
        Me.b_ok.Image = CType(resources.GetObject("b_ok.Image"), System.Drawing.Image)
        Me.b_ok.Location = New System.Drawing.Point(32, 56)
        Me.b_ok.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_ok.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_ok.LookAndFeel.UseWindowsXPTheme = False
        Me.b_ok.Name = "b_ok"
        Me.b_ok.TabIndex = 17
        Me.b_ok.Text = "确定"
        '
        'b_clear
        '
        Me.b_clear.Image = CType(resources.GetObject("b_clear.Image"), System.Drawing.Image)
        Me.b_clear.Location = New System.Drawing.Point(136, 56)
        Me.b_clear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_clear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_clear.LookAndFeel.UseWindowsXPTheme = False
        Me.b_clear.Name = "b_clear"
        Me.b_clear.TabIndex = 16
        Me.b_clear.Text = "取消"
        '
        'FormDoingUpload
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(248, 89)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.b_clear)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FormDoingUpload"
        Me.Text = "提示"
        Me.ResumeLayout(False)

    End Sub

End Class
