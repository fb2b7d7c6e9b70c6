Partial Class FormHD
    Inherits IxteTo.FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormHD))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.l_id = New System.Windows.Forms.Label
        Me.b_nohd = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_hd = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Controls.Add(Me.l_id)
        Me.PanelControl1.Controls.Add(Me.b_nohd)
        Me.PanelControl1.Controls.Add(Me.b_exit)
        Me.PanelControl1.Controls.Add(Me.b_hd)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(312, 36)
        Me.PanelControl1.TabIndex = 27
        Me.PanelControl1.Text = "PanelControl1"
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(8, 7)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(8, 23)
        Me.l_id.TabIndex = 24
        Me.l_id.Visible = False
        '
        'b_nohd
        '
        Me.b_nohd.Image = CType(resources.GetObject("b_nohd.Image"), System.Drawing.Image)
        Me.b_nohd.Location = New System.Drawing.Point(120, 7)
        Me.b_nohd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.b_nohd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_nohd.LookAndFeel.UseWindowsXPTheme = False
        Me.b_nohd.Name = "b_nohd"
        Me.b_nohd.Size = New System.Drawing.Size(96, 23)
        Me.b_nohd.TabIndex = 22
        Me.b_nohd.Text = "取消确认"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(232, 7)
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 20
        Me.b_exit.Text = "退出"
        '
        'b_hd
        '
        Me.b_hd.Image = CType(resources.GetObject("b_hd.Image"), System.Drawing.Image)
        Me.b_hd.Location = New System.Drawing.Point(16, 7)
        Me.b_hd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.b_hd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_hd.LookAndFeel.UseWindowsXPTheme = False
        Me.b_hd.Name = "b_hd"
        Me.b_hd.Size = New System.Drawing.Size(96, 23)
        Me.b_hd.TabIndex = 19
        Me.b_hd.Text = "回单确认"
        '
        'FormHD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(312, 37)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormHD"
        Me.Text = "回单确认"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_nohd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_hd As DevExpress.XtraEditors.SimpleButton

End Class
