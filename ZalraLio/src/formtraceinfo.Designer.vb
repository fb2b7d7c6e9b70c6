<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTraceInfo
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents l_orderno As System.Windows.Forms.Label
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_tracestate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_tracetime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents t_tracedate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents t_tracedes As DevExpress.XtraEditors.MemoEdit

    '注意:  下面的过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTraceInfo))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.l_orderno = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.l_id = New System.Windows.Forms.Label
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.t_tracetime = New DevExpress.XtraEditors.TimeEdit
        Me.t_tracedate = New DevExpress.XtraEditors.DateEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_tracedes = New DevExpress.XtraEditors.MemoEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_tracestate = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.t_tracetime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tracedate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tracedes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_tracestate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.Controls.Add(Me.l_orderno)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 230)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(288, 36)
        Me.PanelControl2.TabIndex = 23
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
        Me.b_exit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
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
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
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
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl5.Appearance.Options.UseBorderColor = True
        Me.GroupControl5.Controls.Add(Me.t_tracetime)
        Me.GroupControl5.Controls.Add(Me.t_tracedate)
        Me.GroupControl5.Controls.Add(Me.Label2)
        Me.GroupControl5.Controls.Add(Me.t_tracedes)
        Me.GroupControl5.Controls.Add(Me.Label1)
        Me.GroupControl5.Controls.Add(Me.t_tracestate)
        Me.GroupControl5.Controls.Add(Me.Label5)
        Me.GroupControl5.Controls.Add(Me.t_mem)
        Me.GroupControl5.Controls.Add(Me.Label4)
        Me.GroupControl5.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(288, 236)
        Me.GroupControl5.TabIndex = 22
        '
        't_tracetime
        '
        Me.t_tracetime.EditValue = New Date(CType(0, Long))
        Me.t_tracetime.Location = New System.Drawing.Point(188, 124)
        Me.t_tracetime.Name = "t_tracetime"
        Me.t_tracetime.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tracetime.Properties.Appearance.Options.UseFont = True
        Me.t_tracetime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_tracetime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_tracetime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tracetime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tracetime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_tracetime.Properties.NullText = "00:00:00"
        Me.t_tracetime.Properties.UseCtrlIncrement = False
        Me.t_tracetime.Size = New System.Drawing.Size(92, 20)
        Me.t_tracetime.TabIndex = 70
        '
        't_tracedate
        '
        Me.t_tracedate.EditValue = ""
        Me.t_tracedate.Location = New System.Drawing.Point(72, 124)
        Me.t_tracedate.Name = "t_tracedate"
        Me.t_tracedate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tracedate.Properties.Appearance.Options.UseFont = True
        Me.t_tracedate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_tracedate.Properties.HideSelection = False
        Me.t_tracedate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_tracedate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tracedate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tracedate.Size = New System.Drawing.Size(112, 20)
        Me.t_tracedate.TabIndex = 69
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "发生时间："
        '
        't_tracedes
        '
        Me.t_tracedes.EditValue = ""
        Me.t_tracedes.Location = New System.Drawing.Point(72, 40)
        Me.t_tracedes.Name = "t_tracedes"
        Me.t_tracedes.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_tracedes.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tracedes.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tracedes.Size = New System.Drawing.Size(208, 80)
        Me.t_tracedes.TabIndex = 67
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "跟踪描述："
        '
        't_tracestate
        '
        Me.t_tracestate.EditValue = ""
        Me.t_tracestate.Location = New System.Drawing.Point(72, 16)
        Me.t_tracestate.Name = "t_tracestate"
        Me.t_tracestate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_tracestate.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_tracestate.Properties.Appearance.Options.UseBackColor = True
        Me.t_tracestate.Properties.Appearance.Options.UseFont = True
        Me.t_tracestate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_tracestate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_tracestate.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_tracestate.Size = New System.Drawing.Size(208, 20)
        Me.t_tracestate.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "跟踪状态："
        '
        't_mem
        '
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(72, 148)
        Me.t_mem.Name = "t_mem"
        Me.t_mem.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.t_mem.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_mem.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_mem.Size = New System.Drawing.Size(208, 80)
        Me.t_mem.TabIndex = 63
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "    备注："
        '
        'FromTraceInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(288, 267)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl5)
        Me.Name = "FromTraceInfo"
        Me.Text = "跟踪信息详细"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.t_tracetime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tracedate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tracedes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_tracestate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_mem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
