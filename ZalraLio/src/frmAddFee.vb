''' <summary>
''' Enters or edits one fee line tied to an order. On load, a non-empty hidden id label switches the
''' form into edit mode: the stored record is read and written into the editors as "code/name" text.
''' Saving hands every editor's raw text, including that id, to feetypeBF.addFee. The customer and
''' fee-type pickers open modal list forms that receive this form through a. A separate button looks
''' up the order by its number and opens its detail form.
''' </summary>
Public Class frmAddFee
    Inherits IxteTo.FormCss
    Dim ca As New TalvaRix.CodeAdmDB()
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim feetypedb As New TalvaRix.feeTypeDB
        Dim dr As DataRow
        ' The caller must fill l_id before the form loads. If it is empty, the editors keep their
        ' designer values. Rows(0) expects the lookup to return at least one row.
        If Me.l_id.Text.Length > 0 Then
            dr = feetypedb.getAccountById(Me.l_id.Text).Rows(0)
            Me.orderNo_tb.Text = dr("orderno")
            Me.accountNo_tb.Text = dr("accountno")
            Me.t_feeTypeNo.EditValue = Trim(dr("feetypeno")) + "/" + Trim(dr("feetypename"))
            ' A debit value of "0" marks the line as payable, so the amount comes from credit. For
            ' example, debit 0 and credit 150 give amount 150 and direction "0/应付". Any other
            ' debit value shows the debit amount as receivable.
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
        feetypedb = Nothing

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim feetypebf As New MelleNex.feetypeBF
            ' The values are passed exactly as displayed, so combined "code/name" strings go
            ' through unsplit. The success message appears only if addFee returns without
            ' throwing, and any exception's message is shown instead.
            feetypebf.addFee(Me.l_id.Text, Me.orderNo_tb.Text, Me.accountNo_tb.Text, Me.t_feeTypeNo.Text, Me.customer_be.Text, Me.feeAmount_tb.Text, Me.debitCredit_tb.Text, Me.memo_tb.Text)
            feetypebf = Nothing
            MsgBox("费用保存成功！")
        Catch obj As Exception
            MsgBox(obj.Message)
        End Try
    End Sub

    Private Sub l_mlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_mlg.Click

    End Sub

    Private Sub t_mlg_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles feeAmount_tb.EditValueChanged

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub t_consignor_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customer_be.EditValueChanged

    End Sub

    Private Sub customer_be_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles customer_be.ButtonClick
        ' tb is set before the dialog opens, so the picker, which gets this form via a, knows
        ' which editor to fill.
        tb = Me.customer_be
        Dim fset As New IxteTo.FormClientList
        fset.a = Me
        fset.ShowDialog()
    End Sub

    Private Sub GroupControl2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupControl2.Paint

    End Sub

    Private Sub b_exit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click

    End Sub

    Private Sub debitCredit_tb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles debitCredit_tb.SelectedIndexChanged

    End Sub

    Private Sub t_feeTypeNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_feeTypeNo.ButtonClick
        tb = Me.t_feeTypeNo
        Dim fset As New IxteTo.FormFeeTypeList
        fset.a = Me
        fset.ShowDialog()
    End Sub

    '订单明细
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim fset As New FormOrderInfo
            Dim orderno As String

            orderno = Me.orderNo_tb.Text
            If orderno = "" Then
                MsgBox("订单记录不存在！")
                Exit Sub
            End If

            Dim dt As DataTable
            Dim orderinfodb As New TalvaRix.OrderInfoDB
            ' Single quotes are doubled so the order number fits inside the SQL literal, so O'1
            ' becomes O''1.
            dt = orderinfodb.Info("id", " and orderno='" & Replace(orderno, "'", "''") & "'", "")
            If dt.Rows.Count = 0 Then
                MsgBox("订单记录不存在！")
                Exit Sub
            End If

            ' The first column of the first matching row is taken as the order id for the detail
            ' form.
            fset.l_id.Text = dt.Rows(0).Item(0)
            dt = Nothing
            orderinfodb = Nothing

            If fset.l_id.Text = "" Then
                Exit Sub
            Else
                fset.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
