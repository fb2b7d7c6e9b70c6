''' <summary>
''' Edits one fee line of an order. On load it binds the fee-type lookup and, when l_id holds an id,
''' fills the fields from that stored fee. Save passes every field's text to addFee1 and sets
''' DialogResult.Yes on success. The customer button sets tb to the customer box, then opens the
''' client list with this form in its a field.
''' </summary>
Public Class FormAddOrderFee
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormAddOrderFee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As DataRow
        Dim afeetype As New TalvaRix.feeTypeDB
        Me.feetype_le.Properties.DataSource = afeetype.getFeeType
        Me.feetype_le.Properties.DisplayMember = "费用类型"
        Me.feetype_le.Properties.ValueMember = "费用类型"
        ' An empty l_id means a new fee. Only a non-empty one reads the stored row, and Rows(0)
        ' expects that lookup to return a row.
        If Me.l_id.Text.Length > 0 Then
            dr = afeetype.getAccountById(Me.l_id.Text).Rows(0)
            Me.feetype_le.EditValue = Trim(dr("feetypeno")) & "/" & Trim(dr("feetypename"))
            ' A zero debit marks the fee as payable, so the amount comes from credit. The box then
            ' holds code and label, e.g. 0/应付.
            If dr("debit") = "0" Then
                Me.feeAmount_tb.Text = dr("credit")
                Me.debitCredit_tb.Text = "0/应付"
            Else
                Me.feeAmount_tb.Text = dr("debit")
                Me.debitCredit_tb.Text = "1/应收"
            End If

            Me.customer_be.Text = dr("customerno") & "/" & dr("customername")
            Me.memo_tb.Text = dr("memo1")

            dr = Nothing
        End If
        afeetype = Nothing
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim afeetype As New MelleNex.feetypeBF
            If afeetype.addFee1(Me.l_id.Text, Me.l_orderno.Text, Me.feetype_le.Text, Me.customer_be.Text, Me.feeAmount_tb.Text, Me.debitCredit_tb.Text, Me.memo_tb.Text) Then
                MsgBox("保存成功！")
                ' Only a true result sets Yes. A false one leaves the form open with no message.
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            End If

            afeetype = Nothing
        Catch ex As Exception
            MsgBox("费用保存失败：" & Err.Description)
        End Try

    End Sub

    Private Sub customer_be_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles customer_be.ButtonClick

        tb = Me.customer_be

        Dim d As New IxteTo.FormClientList
        d.a = Me
        d.ShowDialog()

    End Sub
End Class
