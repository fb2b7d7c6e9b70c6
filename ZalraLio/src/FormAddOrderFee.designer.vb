<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAddOrderFee
    Inherits IxteTo.FormCss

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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents debitCredit_tb As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents customer_be As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents feeAmount_tb As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents memo_tb As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents feetype_le As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_mlg As System.Windows.Forms.Label
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents l_orderno As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormAddOrderFee))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_orderno = New System.Windows.Forms.Label
        Me.l_id = New System.Windows.Forms.Label
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.debitCredit_tb = New DevExpress.XtraEditors.ComboBoxEdit
        Me.customer_be = New DevExpress.XtraEditors.ButtonEdit
        Me.feeAmount_tb = New DevExpress.XtraEditors.CalcEdit
        Me.memo_tb = New DevExpress.XtraEditors.MemoEdit
        Me.feetype_le = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_mlg = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.debitCredit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.customer_be.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feeAmount_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memo_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feetype_le.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_orderno)
        Me.GroupBox1.Controls.Add(Me.l_id)
        Me.GroupBox1.Controls.Add(Me.b_exit)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 42)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'l_orderno
        '
        Me.l_orderno.Location = New System.Drawing.Point(248, 13)
        Me.l_orderno.Name = "l_orderno"
        Me.l_orderno.Size = New System.Drawing.Size(80, 16)
        Me.l_orderno.TabIndex = 10
        Me.l_orderno.Visible = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(80, 16)
        Me.l_id.TabIndex = 9
        Me.l_id.Visible = False
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(344, 12)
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
        Me.b_save.Location = New System.Drawing.Point(152, 12)
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "保存"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.debitCredit_tb)
        Me.GroupControl2.Controls.Add(Me.customer_be)
        Me.GroupControl2.Controls.Add(Me.feeAmount_tb)
        Me.GroupControl2.Controls.Add(Me.memo_tb)
        Me.GroupControl2.Controls.Add(Me.feetype_le)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.l_mlg)
        Me.GroupControl2.Location = New System.Drawing.Point(0, -6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(432, 166)
        Me.GroupControl2.TabIndex = 12
        '
        'debitCredit_tb
        '
        Me.debitCredit_tb.EditValue = ""
        Me.debitCredit_tb.Location = New System.Drawing.Point(288, 64)
        Me.debitCredit_tb.Name = "debitCredit_tb"
        Me.debitCredit_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.debitCredit_tb.Properties.Appearance.Options.UseFont = True
        Me.debitCredit_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.debitCredit_tb.Properties.Items.AddRange(New Object() {"", "1/应收", "0/应付"})
        Me.debitCredit_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.debitCredit_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.debitCredit_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.debitCredit_tb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.debitCredit_tb.Size = New System.Drawing.Size(136, 20)
        Me.debitCredit_tb.TabIndex = 70
        '
        'customer_be
        '
        Me.customer_be.EditValue = ""
        Me.customer_be.Location = New System.Drawing.Point(72, 40)
        Me.customer_be.Name = "customer_be"
        Me.customer_be.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.customer_be.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.customer_be.Properties.Appearance.Options.UseBackColor = True
        Me.customer_be.Properties.Appearance.Options.UseFont = True
        Me.customer_be.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.customer_be.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.customer_be.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.customer_be.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.customer_be.Size = New System.Drawing.Size(352, 20)
        Me.customer_be.TabIndex = 69
        '
        'feeAmount_tb
        '
        Me.feeAmount_tb.Location = New System.Drawing.Point(72, 64)
        Me.feeAmount_tb.Name = "feeAmount_tb"
        Me.feeAmount_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.feeAmount_tb.Properties.Appearance.Options.UseFont = True
        Me.feeAmount_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feeAmount_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.feeAmount_tb.Properties.EditFormat.FormatString = "0.00"
        Me.feeAmount_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.feeAmount_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.feeAmount_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.feeAmount_tb.Properties.NullText = "0"
        Me.feeAmount_tb.Properties.Precision = 2
        Me.feeAmount_tb.Size = New System.Drawing.Size(152, 20)
        Me.feeAmount_tb.TabIndex = 67
        '
        'memo_tb
        '
        Me.memo_tb.EditValue = ""
        Me.memo_tb.Location = New System.Drawing.Point(72, 88)
        Me.memo_tb.Name = "memo_tb"
        Me.memo_tb.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.memo_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.memo_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.memo_tb.Size = New System.Drawing.Size(352, 72)
        Me.memo_tb.TabIndex = 65
        '
        'feetype_le
        '
        Me.feetype_le.Location = New System.Drawing.Point(72, 16)
        Me.feetype_le.Name = "feetype_le"
        Me.feetype_le.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feetype_le.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.feetype_le.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.feetype_le.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.feetype_le.Properties.NullText = ""
        Me.feetype_le.Properties.ShowFooter = False
        Me.feetype_le.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.feetype_le.Size = New System.Drawing.Size(352, 21)
        Me.feetype_le.TabIndex = 64
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "备    注："
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(224, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "收/付方向："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "帐单对象："
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "费用类型："
        '
        'l_mlg
        '
        Me.l_mlg.ForeColor = System.Drawing.Color.Black
        Me.l_mlg.Location = New System.Drawing.Point(8, 72)
        Me.l_mlg.Name = "l_mlg"
        Me.l_mlg.Size = New System.Drawing.Size(72, 16)
        Me.l_mlg.TabIndex = 24
        Me.l_mlg.Text = "帐单金额："
        '
        'FormAddOrderFee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(432, 197)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormAddOrderFee"
        Me.Text = "增加费用"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.debitCredit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.customer_be.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feeAmount_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memo_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feetype_le.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
