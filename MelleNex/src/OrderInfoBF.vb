' Business logic for orders: it validates and saves an order header, prices an order from the
' stored automatic quotes, and fills client and driver contact boxes from their tables.
' SaveUpdateInfo joins the separate date and time fields before checking them, and refuses a new
' order whose number already exists. CalcPrice builds a filter from the charging type and reads
' the matching quote with the highest id. As a result, the quotes kept through AutoPriceDB drive
' the order's price.
Imports IxteTo

Public Class OrderInfoBF
    Dim cc As New IxteTo.PublicClass
    Dim da As New TalvaRix.OrderInfoDB
    Dim ca As New TalvaRix.CodeAdmDB
    Dim ci As New TalvaRix.ClientInfoDB
    Dim ui As New TalvaRix.UserInfoDB


    '保存修改信息
    Public Function SaveUpdateInfo(ByVal id As String, ByVal orderNo As String, ByVal custNo As String, ByVal transportType As String, ByVal des As String, ByVal dep As String, ByVal mlg As String, _
    ByVal takedate As String, ByVal takeTime As String, ByVal senddate As String, ByVal sendTime As String, ByVal cargoType As String, ByVal cargoName As String, ByVal package As String, ByVal pcs As String, _
    ByVal vol As String, ByVal wt As String, ByVal calcVol As String, ByVal calcWt As String, ByVal priceType As String, ByVal Price As String, ByVal opType As String, ByVal paytype As String, ByVal sales As String, ByVal agentNo As String, ByVal agentName As String, ByVal consignorNo As String, ByVal consignorName As String, _
    ByVal consignorTel As String, ByVal consignorAddr As String, ByVal consignorMan As String, ByVal consigneeNo As String, ByVal consigneeName As String, ByVal consigneeTel As String, _
    ByVal consigneeAddr As String, ByVal consigneeman As String, ByVal mem As String, ByVal opNo As String, ByVal motoNo As String, ByVal driverName As String, ByVal partyName As String, ByVal driverTel As String, ByVal csNo As String, _
    ByVal csName As String, ByVal t_orderno As DevExpress.XtraEditors.TextEdit, ByVal otherNo As String, ByVal otherName As String) As Boolean

        ' Stays False when a check fails or when id is below 0, since neither save branch then
        ' runs.
        Dim result As Boolean = False
        '验证
        If StrJudge.Empty(orderNo, "订单编号") Then Exit Function
        If StrJudge.Empty(des, "始发地") Then Exit Function
        If StrJudge.Empty(dep, "目的地") Then Exit Function
        If StrJudge.Empty(takedate, "取货时间") Then Exit Function
        If StrJudge.Empty(senddate, "发货时间") Then Exit Function
        ' Date and time are joined by a single space before parsing, so an empty time field leaves
        ' just the date followed by a space.
        takeTime = takedate + " " + takeTime
        sendTime = senddate + " " + sendTime
        If StrJudge.DateYesNo(takeTime, "取货时间") Then Exit Function
        If StrJudge.DateYesNo(sendTime, "发货时间") Then Exit Function
        ' takeTime must be strictly earlier than sendTime; equal values are rejected too.
        If CDate(takeTime) >= CDate(sendTime) Then
            MsgBox("发货时间必须小于取货时间！")
            Exit Function
        End If
        If StrJudge.Zero(pcs, "件数") Then Exit Function
        If StrJudge.Empty(consignorName, "发货客户") Then Exit Function
        If StrJudge.Empty(consigneeName, "收货客户") Then Exit Function

        '添加
        If CDbl(id) = 0 Then
            ''这里可以不用判断该订单是否已有，为的是自动产生的编号跟人为填写的编号 
            ''效果一样，设计方便
            Dim dt As DataTable
            ' The duplicate check runs only on insert; an update keeps whatever order number it is
            ' given.
            dt = da.Info("id", " and orderno='" & Replace(orderNo, "'", "''") & "'", "")
            If dt.Rows.Count > 0 Then
                MsgBox("订单编号已存在，保存失败！")
                Exit Function
            End If
            da.Insert(orderNo, custNo, transportType, des, dep, mlg, takeTime, sendTime, cargoType, cargoName, _
                                package, pcs, vol, wt, calcVol, calcWt, priceType, Price, opType, paytype, sales, agentNo, agentName, consignorNo, _
                                consignorName, consignorTel, consignorAddr, consignorMan, _
                                consigneeNo, consigneeName, consigneeTel, _
                                consigneeAddr, consigneeman, mem, opNo, motoNo, driverName, partyName, driverTel, csNo, csName, otherNo, otherName)
            result = True
        End If

        '修改
        If CDbl(id) > 0 Then
            da.Update(orderNo, custNo, transportType, des, dep, mlg, _
                      takeTime, sendTime, cargoType, cargoName, _
                      package, pcs, vol, wt, calcVol, calcWt, _
                      priceType, Price, opType, paytype, sales, agentNo, agentName, consignorNo, consignorName, consignorTel, consignorAddr, consignorMan, _
                      consigneeNo, consigneeName, consigneeTel, _
                      consigneeAddr, consigneeman, mem, opNo, motoNo, driverName, partyName, driverTel, csNo, csName, otherNo, otherName, " id=" & CLng(id) & "")
            result = True
        End If
        SaveUpdateInfo = result
    End Function

    '根据报价信息自动计算价格
    Public Function CalcPrice(ByVal des As String, ByVal dep As String, ByVal priceType As String, ByVal calcWt As String, ByVal calcVol As String) As String
        '验证
        Dim str As String = ""
        ' Each failed check returns Nothing, which the caller receives instead of a price.
        If StrJudge.Empty(priceType, "计费方式") Then Exit Function
        If StrJudge.Empty(des, "始发地") Then Exit Function
        If StrJudge.Empty(dep, "目的地") Then Exit Function

        '查询语句
        If priceType = "重量" Then
            If StrJudge.Zero(calcWt, "计费重量") Then Exit Function
            ' Formatting with the invariant culture keeps a dot as the decimal separator in the
            ' SQL text whatever the machine's locale. So 12,5 entered on a comma locale still
            ' reaches the filter as 12.5.
            Dim wtValue As String = Convert.ToString(CDbl(calcWt), System.Globalization.CultureInfo.InvariantCulture)
            ' The range is half-open, with minValue inclusive and maxValue exclusive. A weight of
            ' 20 does not match a quote with minValue 10 and maxValue 20, while 19.9 does.
            str = " and des='" & Replace(des, "'", "''") & "' and dep='" & Replace(dep, "'", "''") & "' and priceType='重量' and minValue<=" & wtValue & " and maxValue>" & wtValue & ""
        End If

        If priceType = "体积" Then
            If StrJudge.Zero(calcVol, "计费体积") Then Exit Function
            Dim volValue As String = Convert.ToString(CDbl(calcVol), System.Globalization.CultureInfo.InvariantCulture)
            str = " and des='" & Replace(des, "'", "''") & "' and dep='" & Replace(dep, "'", "''") & "' and priceType='体积' and minValue<=" & volValue & " and maxValue>" & volValue & ""
        End If

        If priceType = "整车" Then
            ' A whole-vehicle quote is matched on route alone. Any other charging type leaves the
            ' filter empty, and no price branch below runs.
            str = " and des='" & Replace(des, "'", "''") & "' and dep='" & Replace(dep, "'", "''") & "' and priceType='整车'"
        End If

        '查询操作
        Dim da As New TalvaRix.AutoPriceDB
        Dim dt As New DataTable
        ' Rows come back by descending id, so when several quotes match, the one with the highest
        ' id sets the price.
        dt = da.Info("price", str, " order by id desc")
        If dt.Rows.Count = 0 Then
            MsgBox("没有对应的报价信息！")
            Exit Function
        End If

        '价格计算
        If priceType = "重量" Then
            ' Unit price times charged quantity: a price of 3 with calcWt 12.5 gives 37.5. A
            ' whole-vehicle quote is used as the price itself.
            CalcPrice = dt.Rows(0).Item(0) * calcWt
        ElseIf priceType = "体积" Then
            CalcPrice = dt.Rows(0).Item(0) * calcVol
        ElseIf priceType = "整车" Then
            CalcPrice = dt.Rows(0).Item(0)
        End If
    End Function


    Public Sub ViewClientInfo(ByVal code As String, ByVal t_tel As DevExpress.XtraEditors.TextEdit, ByVal t_man As DevExpress.XtraEditors.TextEdit, ByVal t_addr As DevExpress.XtraEditors.TextEdit)
        Dim dt As New DataTable
        dt = ci.Info("*", " and code='" & Replace(code, "'", "''") & "'", "")
        ' With no client of that code, the three boxes keep their current text.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If

        With dt.Rows(0)
            t_tel.Text = .Item("tel")
            t_man.Text = .Item("man")
            t_addr.Text = .Item("addr")
        End With
    End Sub

    Public Sub ViewDriverTel(ByVal drivername As String, ByVal t_tel As DevExpress.XtraEditors.TextEdit)
        Dim dt As New DataTable
        ' The driver is matched by cname in the user table, and the first row's tel fills the box;
        ' no match leaves it unchanged.
        dt = ui.Info("tel", " and cname='" & Replace(drivername, "'", "''") & "'", "")
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If

        With dt.Rows(0)
            t_tel.Text = .Item("tel")
        End With
    End Sub

End Class
