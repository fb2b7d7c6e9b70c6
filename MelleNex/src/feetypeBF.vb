' Records charges against an order and splits an existing charge in two. Fee type, customer and
' direction arrive as combined list values that are split into number and name before saving. The
' direction's left part picks whether the amount goes to the debit or the credit column. The
' current user's name is stored with each entry.
Imports IxteTo

Public Class feetypeBF

    Public Function addFee(ByVal id As String, ByVal orderNo As String, ByVal accountNo As String, ByVal feetype As String, ByVal customer As String, ByVal feeAmount As String, ByVal debitcredit As String, ByVal memo As String) As String
        Dim customerNo As String
        Dim debit As String
        Dim credit As String
        Dim customerno1 As String
        Dim customername As String
        Dim feetypename As String
        Dim feetypeno As String
        Dim oSJ As New IxteTo.StrJudge
        If StrJudge.Empty(orderNo, "订单号不能为空") Then Exit Function
        If StrJudge.Empty(feetype, "费用类型不能为空") Then Exit Function
        ' Both combined values put the number on the left and the name on the right.
        feetypeno = StrOp.LeftStr(feetype)
        feetypename = StrOp.RightStr(feetype)

        If StrJudge.Empty(customer, "帐单对象不能为空") Then Exit Function
        customerno1 = StrOp.LeftStr(customer)
        customername = StrOp.RightStr(customer)

        If StrJudge.Empty(feeAmount, "金额不能为空") Then Exit Function
        If StrJudge.Empty(debitcredit, "收付方向不能为空") Then Exit Function

        ' A direction whose left part is "1" stores the amount as debit with credit "0"; any other
        ' value does the reverse.
        If StrOp.LeftStr(debitcredit) = "1" Then
            debit = feeAmount
            credit = "0"
        Else
            credit = feeAmount
            debit = "0"
        End If

        oSJ = Nothing
        Dim db As New TalvaRix.feeTypeDB
        ' The result is whatever feeTypeDB.addFee returns; a failed check above returns Nothing.
        addFee = db.addFee(id, orderNo, feetypeno, feetypename, customerno1, customername, debit, credit, memo, PublicInfo.UserInfo.UserName)
    End Function
    Public Function spidAccount(ByVal id As String, ByVal spdata1 As String, ByVal spdata2 As String) As Object
        Try
            Dim bf As New DBOP.DBOP
            Dim ca As New TalvaRix.CodeAdmDB
            Dim dt As DataTable = bf.search("select * from accounts where id=" & CLng(id) & " ").Tables(0)
            ' Both parts must be nonzero. A blank or non-numeric part makes CDbl throw, which the
            ' Catch shows as a message.
            If CDbl(spdata1) = 0 Or CDbl(spdata2) = 0 Then
                MsgBox("请输入拆分一及拆分二！")
                Exit Function
            End If
            ' An unknown id leaves the table empty, so Rows(0) throws and is caught. Both new rows
            ' copy order, fee type, customer and memo1, and keep the original side: a credit row
            ' (debit "0") split into 60 and 40 gives two credit rows of 60 and 40.
            With dt.Rows(0)
                Dim afb As New TalvaRix.feeTypeDB
                If .Item("debit") = "0" Then
                    afb.addFee("", .Item("orderno"), .Item("feetypeno"), .Item("feetypename"), .Item("customerno"), .Item("customername"), 0, spdata1, .Item("memo1"), PublicInfo.UserInfo.UserName)
                    afb.addFee("", .Item("orderno"), .Item("feetypeno"), .Item("feetypename"), .Item("customerno"), .Item("customername"), 0, spdata2, .Item("memo1"), PublicInfo.UserInfo.UserName)
                Else
                    afb.addFee("", .Item("orderno"), .Item("feetypeno"), .Item("feetypename"), .Item("customerno"), .Item("customername"), spdata1, 0, .Item("memo1"), PublicInfo.UserInfo.UserName)
                    afb.addFee("", .Item("orderno"), .Item("feetypeno"), .Item("feetypename"), .Item("customerno"), .Item("customername"), spdata2, 0, .Item("memo1"), PublicInfo.UserInfo.UserName)
                End If
            End With

            ' The original row is flagged isdel only after both new rows are added; an exception
            ' in either addFee call skips this step.
            bf.Update("update accounts set isdel='1'where id=" & CLng(id) & "")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function


    ''' <summary>
    ''' Same checks as addFee but returns a Boolean: False on any failed check, True once
    ''' feeTypeDB.addFee1 has been called.
    ''' </summary>
    Public Function addFee1(ByVal id As String, ByVal orderNo As String, ByVal feetype As String, ByVal customer As String, ByVal feeAmount As String, ByVal debitcredit As String, ByVal memo As String) As Boolean
        Dim customerNo As String
        Dim debit As String
        Dim credit As String
        Dim customerno1 As String
        Dim customername As String
        Dim feetypename As String
        Dim feetypeno As String
        Dim oSJ As New IxteTo.StrJudge

        If StrJudge.Empty(orderNo, "订单号不能为空") Then Return False
        If StrJudge.Empty(feetype, "费用类型不能为空") Then Return False
        feetypeno = StrOp.RightStr(feetype)
        feetypename = StrOp.LeftStr(feetype)

        If StrJudge.Empty(customer, "帐单对象不能为空") Then Return False
        customerno1 = StrOp.LeftStr(customer)
        customername = StrOp.RightStr(customer)


        If StrJudge.Empty(feeAmount, "金额不能为空") Then Return False
        If StrJudge.Empty(debitcredit, "收付方向不能为空") Then Return False

        If StrOp.LeftStr(debitcredit) = "1" Then
            debit = feeAmount
            credit = "0"
        Else
            credit = feeAmount
            debit = "0"
        End If

        oSJ = Nothing
        Dim db As New TalvaRix.feeTypeDB
        db.addFee1(id, orderNo, feetypename, feetypeno, customerno1, customername, debit, credit, memo, PublicInfo.UserInfo.UserName)
        db = Nothing
        Return True
    End Function


End Class
