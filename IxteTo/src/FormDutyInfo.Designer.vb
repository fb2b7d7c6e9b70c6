<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDutyInfo
    Inherits IxteTo.FormCss

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_name As DevExpress.XtraEditors.TextEdit
    Friend WithEvents t_mem As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_name = New DevExpress.XtraEditors.TextEdit
        Me.t_mem = New DevExpress.XtraEditors.MemoEdit
        Me.l_id = New System.Windows.Forms.Label
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.t_name)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.t_mem)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(272, 88)
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.Text = "职务名称："
        Me.t_name.EditValue = ""
        Me.t_name.Location = New System.Drawing.Point(80, 8)
        Me.t_name.Size = New System.Drawing.Size(184, 20)
        Me.t_name.TabIndex = 1
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.Text = "备    注："
        Me.t_mem.EditValue = ""
        Me.t_mem.Location = New System.Drawing.Point(80, 32)
        Me.t_mem.Size = New System.Drawing.Size(184, 48)
        Me.t_mem.TabIndex = 2
        Me.PanelControl2.Controls.Add(Me.l_id)
        Me.PanelControl2.Controls.Add(Me.b_save)
        Me.PanelControl2.Controls.Add(Me.b_exit)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 88)
        Me.PanelControl2.Size = New System.Drawing.Size(272, 40)
        Me.l_id.Location = New System.Drawing.Point(16, 8)
        Me.l_id.Size = New System.Drawing.Size(56, 23)
        Me.l_id.Visible = False
        Me.b_save.Location = New System.Drawing.Point(80, 8)
        Me.b_save.Size = New System.Drawing.Size(64, 23)
        Me.b_save.TabIndex = 3
        Me.b_save.Text = "保存"
        Me.b_exit.Location = New System.Drawing.Point(160, 8)
        Me.b_exit.Size = New System.Drawing.Size(64, 23)
        Me.b_exit.TabIndex = 4
        Me.b_exit.Text = "退出"
        Me.ClientSize = New System.Drawing.Size(272, 128)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "FormDutyInfo"
        Me.Text = "职务信息"
    End Sub

End Class
