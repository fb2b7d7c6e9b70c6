<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDataBaseUpdate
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
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents t_pwd As System.Windows.Forms.TextBox
   Friend WithEvents Button1 As System.Windows.Forms.Button
   Friend WithEvents Button2 As System.Windows.Forms.Button

   'Windows 窗体设计器所必需的
   Private components As System.ComponentModel.IContainer

   '注意: 以下过程是 Windows 窗体设计器所必需的
   '可以使用 Windows 窗体设计器修改它。
   '不要使用代码编辑器修改它。
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.GroupBox1 = New System.Windows.Forms.GroupBox()
      Me.Button1 = New System.Windows.Forms.Button()
      Me.t_pwd = New System.Windows.Forms.TextBox()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.Button2 = New System.Windows.Forms.Button()
      Me.GroupBox1.SuspendLayout()
      Me.SuspendLayout()
      '
      'GroupBox1
      '
      Me.GroupBox1.Controls.Add(Me.Button2)
      Me.GroupBox1.Controls.Add(Me.Button1)
      Me.GroupBox1.Controls.Add(Me.t_pwd)
      Me.GroupBox1.Controls.Add(Me.Label1)
      Me.GroupBox1.Location = New System.Drawing.Point(0, -4)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(264, 92)
      Me.GroupBox1.TabIndex = 0
      Me.GroupBox1.TabStop = False
      '
      'Button1
      '
      Me.Button1.Location = New System.Drawing.Point(88, 56)
      Me.Button1.Name = "Button1"
      Me.Button1.TabIndex = 34
      Me.Button1.Text = "更新数据库"
      '
      't_pwd
      '
      Me.t_pwd.Location = New System.Drawing.Point(88, 24)
      Me.t_pwd.Name = "t_pwd"
      Me.t_pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
      Me.t_pwd.Size = New System.Drawing.Size(144, 21)
      Me.t_pwd.TabIndex = 2
      Me.t_pwd.Text = ""
      '
      'Label1
      '
      Me.Label1.Location = New System.Drawing.Point(24, 32)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(80, 23)
      Me.Label1.TabIndex = 1
      Me.Label1.Text = "验证密码："
      '
      'Button2
      '
      Me.Button2.Location = New System.Drawing.Point(184, 56)
      Me.Button2.Name = "Button2"
      Me.Button2.Size = New System.Drawing.Size(48, 23)
      Me.Button2.TabIndex = 35
      Me.Button2.Text = "退出"
      '
      'FormDataBaseUpdate
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
      Me.ClientSize = New System.Drawing.Size(264, 93)
      Me.Controls.Add(Me.GroupBox1)
      Me.Name = "FormDataBaseUpdate"
      Me.Text = "数据库更新"
      Me.GroupBox1.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub
End Class
