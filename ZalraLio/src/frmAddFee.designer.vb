Partial Class frmAddFee
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_mlg As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memo_tb As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents orderNo_tb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents feeAmount_tb As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents accountNo_tb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents customer_be As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents debitCredit_tb As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_exit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_id As System.Windows.Forms.Label
    Friend WithEvents t_feeTypeNo As DevExpress.XtraEditors.ButtonEdit

    'Windows 窗体设计器要求该过程
    'You can modify it using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddFee))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.t_feeTypeNo = New DevExpress.XtraEditors.ButtonEdit
        Me.debitCredit_tb = New DevExpress.XtraEditors.ComboBoxEdit
        Me.customer_be = New DevExpress.XtraEditors.ButtonEdit
        Me.accountNo_tb = New DevExpress.XtraEditors.TextEdit
        Me.orderNo_tb = New DevExpress.XtraEditors.TextEdit
        Me.feeAmount_tb = New DevExpress.XtraEditors.CalcEdit
        Me.memo_tb = New DevExpress.XtraEditors.MemoEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_mlg = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.l_id = New System.Windows.Forms.Label
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New DevExpress.XtraEditors.SimpleButton
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.debitCredit_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.customer_be.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.accountNo_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.orderNo_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feeAmount_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memo_tb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.t_feeTypeNo)
        Me.GroupControl2.Controls.Add(Me.debitCredit_tb)
        Me.GroupControl2.Controls.Add(Me.customer_be)
        Me.GroupControl2.Controls.Add(Me.accountNo_tb)
        Me.GroupControl2.Controls.Add(Me.orderNo_tb)
        Me.GroupControl2.Controls.Add(Me.feeAmount_tb)
        Me.GroupControl2.Controls.Add(Me.memo_tb)
        Me.GroupControl2.Controls.Add(Me.Label4)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Controls.Add(Me.l_mlg)
        Me.GroupControl2.Controls.Add(Me.Label16)
        Me.GroupControl2.Location = New System.Drawing.Point(8, 0)
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.LookAndFeel.UseWindowsXPTheme = False
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(432, 176)
        Me.GroupControl2.TabIndex = 9
        Me.GroupControl2.Text = "增加费用"
        '
        't_feeTypeNo
        '
        Me.t_feeTypeNo.EditValue = ""
        Me.t_feeTypeNo.Location = New System.Drawing.Point(288, 40)
        Me.t_feeTypeNo.Name = "t_feeTypeNo"
        Me.t_feeTypeNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_feeTypeNo.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.t_feeTypeNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_feeTypeNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_feeTypeNo.Size = New System.Drawing.Size(136, 21)
        Me.t_feeTypeNo.TabIndex = 71
        '
        'debitCredit_tb
        '
        Me.debitCredit_tb.EditValue = ""
        Me.debitCredit_tb.Location = New System.Drawing.Point(288, 64)
        Me.debitCredit_tb.Name = "debitCredit_tb"
        Me.debitCredit_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.debitCredit_tb.Properties.Appearance.Options.UseFont = True
        Me.debitCredit_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.debitCredit_tb.Properties.Items.AddRange(New Object() {"", "1/应收", "0/应付"})
        Me.debitCredit_tb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.debitCredit_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.debitCredit_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.debitCredit_tb.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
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
        Me.customer_be.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.customer_be.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.customer_be.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.customer_be.Size = New System.Drawing.Size(144, 20)
        Me.customer_be.TabIndex = 69
        '
        'accountNo_tb
        '
        Me.accountNo_tb.EditValue = ""
        Me.accountNo_tb.Enabled = False
        Me.accountNo_tb.Location = New System.Drawing.Point(72, 16)
        Me.accountNo_tb.Name = "accountNo_tb"
        Me.accountNo_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.accountNo_tb.Properties.Appearance.Options.UseFont = True
        Me.accountNo_tb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.accountNo_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.accountNo_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.accountNo_tb.Size = New System.Drawing.Size(144, 20)
        Me.accountNo_tb.TabIndex = 68
        '
        'orderNo_tb
        '
        Me.orderNo_tb.EditValue = ""
        Me.orderNo_tb.Location = New System.Drawing.Point(288, 16)
        Me.orderNo_tb.Name = "orderNo_tb"
        Me.orderNo_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.orderNo_tb.Properties.Appearance.Options.UseFont = True
        Me.orderNo_tb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.orderNo_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.orderNo_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.orderNo_tb.Size = New System.Drawing.Size(136, 20)
        Me.orderNo_tb.TabIndex = 66
        '
        'feeAmount_tb
        '
        Me.feeAmount_tb.Location = New System.Drawing.Point(72, 64)
        Me.feeAmount_tb.Name = "feeAmount_tb"
        Me.feeAmount_tb.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.feeAmount_tb.Properties.Appearance.Options.UseFont = True
        Me.feeAmount_tb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.feeAmount_tb.Properties.DisplayFormat.FormatString = "0.00"
        Me.feeAmount_tb.Properties.DisplayFormat.FormatType = CType(3, DevExpress.Utils.FormatType)
        Me.feeAmount_tb.Properties.EditFormat.FormatString = "0.00"
        Me.feeAmount_tb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.feeAmount_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.feeAmount_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.feeAmount_tb.Properties.NullText = "0"
        Me.feeAmount_tb.Properties.Precision = 2
        Me.feeAmount_tb.Size = New System.Drawing.Size(144, 20)
        Me.feeAmount_tb.TabIndex = 67
        '
        'memo_tb
        '
        Me.memo_tb.EditValue = ""
        Me.memo_tb.Location = New System.Drawing.Point(72, 88)
        Me.memo_tb.Name = "memo_tb"
        Me.memo_tb.Properties.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.memo_tb.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.memo_tb.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.memo_tb.Size = New System.Drawing.Size(352, 72)
        Me.memo_tb.TabIndex = 65
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "账单编号："
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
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
        Me.Label1.Location = New System.Drawing.Point(224, 48)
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
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(224, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "订单编号："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.l_id)
        Me.GroupBox1.Controls.Add(Me.SimpleButton1)
        Me.GroupBox1.Controls.Add(Me.b_exit)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 48)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'l_id
        '
        Me.l_id.Location = New System.Drawing.Point(16, 16)
        Me.l_id.Name = "l_id"
        Me.l_id.Size = New System.Drawing.Size(40, 16)
        Me.l_id.TabIndex = 10
        Me.l_id.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(176, 16)
        Me.SimpleButton1.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(96, 23)
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "订单明细"
        '
        'b_exit
        '
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.Location = New System.Drawing.Point(296, 16)
        Me.b_exit.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_exit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exit.Name = "b_exit"
        Me.b_exit.TabIndex = 8
        Me.b_exit.Text = "退出"
        '
        'b_save
        '
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(72, 16)
        Me.b_save.LookAndFeel.Style = CType(4, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.TabIndex = 7
        Me.b_save.Text = "保存"
        '
        'frmAddFee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(448, 222)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "frmAddFee"
        Me.Text = "费用详情"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.t_feeTypeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.debitCredit_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.customer_be.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.accountNo_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.orderNo_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feeAmount_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memo_tb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
