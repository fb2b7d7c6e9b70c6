Public Class OrderInfoDB

    Dim dbop As New DBOP.DBOP
    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  OrderInfoView1 where isdel=0 " & selectstr & " " & orderstr
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立,用于运单修改及单录入
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  OrderInfo where isdel=0 " & selectstr & " " & orderstr
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    Public Function Insert(ByVal orderNo As String, ByVal custNo As String, ByVal transportType As String, ByVal des As String, _
                           ByVal dep As String, ByVal mlg As String, ByVal takeTime As String, ByVal sendTime As String, _
                           ByVal cargoType As String, ByVal cargoName As String, ByVal package As String, ByVal pcs As String, _
                           ByVal vol As String, ByVal wt As String, ByVal calcVol As String, ByVal calcWt As String, _
                           ByVal priceType As String, ByVal Price As String, ByVal opType As String, ByVal paytype As String, _
                           ByVal sales As String, ByVal agentNo As String, ByVal agentName As String, _
                           ByVal consignorNo As String, ByVal consignorName As String, ByVal consignorTel As String, _
                           ByVal consignorAddr As String, ByVal consignorMan As String, ByVal consigneeNo As String, _
                           ByVal consigneeName As String, ByVal consigneeTel As String, ByVal consigneeAddr As String, _
                           ByVal consigneeman As String, ByVal mem As String, ByVal inptuser As String, _
                           ByVal motoNo As String, ByVal driverName As String, ByVal partyName As String, _
                           ByVal driverTel As String, ByVal csNo As String, _
                           ByVal csName As String, ByVal otherNo As String, ByVal otherName As String) As String
        Dim sqlstr As String = "insert into OrderInfo (" & _
                               "orderNo ,custNo ,transportType ,des ,dep ,mlg ,takeTime ,sendTime ,cargoType ,cargoName " & _
                               ",package ,pcs ,vol ,wt ,calcVol ,calcWt ,priceType ,Price ,opType ,paytype ,sales ,agentNo ," & _
                               "agentName ,consignorNo ,consignorName ,consignorTel ,consignorAddr ,consignorMan ," & _
                               "consigneeNo ,consigneeName ,consigneeTel ,consigneeAddr ,consigneeman ,mem ,inptuser ,motoNo ," & _
                               "driverName ,partyName ,driverTel,csNo,csName,otherNo,otherName) values ('" + SqlText(orderNo) + "','" + SqlText(custNo) + "','" + SqlText(transportType) + "','" + SqlText(des) + "','" + _
                               SqlText(dep) + "','" + SqlText(mlg) + "','" + SqlText(takeTime) + "','" + SqlText(sendTime) + "','" + SqlText(cargoType) + "','" + SqlText(cargoName) + "','" + _
                               SqlText(package) + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + SqlText(priceType) + "'," + Price + ",'" + SqlText(opType) + "','" + SqlText(paytype) + "','" + SqlText(sales) + "','" + _
                               SqlText(agentNo) + "','" + SqlText(agentName) + "','" + SqlText(consignorNo) + "','" + SqlText(consignorName) + "','" + SqlText(consignorTel) + "','" + SqlText(consignorAddr) + "','" + SqlText(consignorMan) + "','" + _
                               SqlText(consigneeNo) + "','" + SqlText(consigneeName) + "','" + SqlText(consigneeTel) + "','" + SqlText(consigneeAddr) + "','" + SqlText(consigneeman) + "','" + SqlText(mem) + "','" + SqlText(inptuser) + "','" + SqlText(motoNo) + "','" + SqlText(driverName) + "','" + SqlText(partyName) + "','" + SqlText(driverTel) + "','" & _
                               SqlText(csNo) & "','" & SqlText(csName) & "','" & SqlText(otherNo) & "','" & SqlText(otherName) & "')"
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()
    End Function

    '修改函数.
    Public Sub Update(ByVal orderNo As String, ByVal custNo As String, ByVal transportType As String, ByVal des As String, _
                      ByVal dep As String, ByVal mlg As String, ByVal takeTime As String, ByVal sendTime As String, _
                      ByVal cargoType As String, ByVal cargoName As String, ByVal package As String, ByVal pcs As String, _
                      ByVal vol As String, ByVal wt As String, ByVal calcVol As String, ByVal calcWt As String, _
                      ByVal priceType As String, ByVal Price As String, ByVal opType As String, ByVal paytype As String, _
                      ByVal sales As String, ByVal agentNo As String, ByVal agentName As String, _
                      ByVal consignorNo As String, ByVal consignorName As String, ByVal consignorTel As String, _
                      ByVal consignorAddr As String, ByVal consignorMan As String, ByVal consigneeNo As String, _
                      ByVal consigneeName As String, ByVal consigneeTel As String, ByVal consigneeAddr As String, _
                      ByVal consigneeman As String, ByVal mem As String, ByVal updtuser As String, _
                      ByVal motoNo As String, ByVal driverName As String, ByVal partyName As String, _
                      ByVal driverTel As String, ByVal csNo As String, _
                      ByVal csName As String, ByVal otherNo As String, ByVal otherName As String, _
                      ByVal selectstr As String)
        Dim sqlstr As String = "update OrderInfo set orderNo ='" + SqlText(orderNo) + "',custNo ='" + SqlText(custNo) + "',transportType ='" + SqlText(transportType) + "',des ='" + SqlText(des) + _
                               "',dep ='" + SqlText(dep) + "',mlg ='" + SqlText(mlg) + "',takeTime ='" + SqlText(takeTime) + "',sendTime ='" + SqlText(sendTime) + "',cargoType ='" + SqlText(cargoType) + _
                               "',cargoName ='" + SqlText(cargoName) + "',package ='" + SqlText(package) + "',pcs =" + pcs + ",vol =" + vol + ",wt =" + wt + _
                               ",calcVol =" + calcVol + ",calcWt =" + calcWt + ",priceType ='" + SqlText(priceType) + "',Price ='" + SqlText(Price) + _
                               "',opType ='" + SqlText(opType) + "',paytype ='" + SqlText(paytype) + "',sales ='" + SqlText(sales) + "',agentNo ='" + SqlText(agentNo) + "',agentName ='" + SqlText(agentName) + _
                               "',consignorNo ='" + SqlText(consignorNo) + "',consignorName ='" + SqlText(consignorName) + "',consignorTel ='" + SqlText(consignorTel) + _
                               "',consignorAddr ='" + SqlText(consignorAddr) + "',consignorMan ='" + SqlText(consignorMan) + "',consigneeNo ='" + SqlText(consigneeNo) + "',consigneeName ='" + SqlText(consigneeName) + _
                               "',consigneeTel ='" + SqlText(consigneeTel) + "',consigneeAddr ='" + SqlText(consigneeAddr) + "',consigneeman ='" + SqlText(consigneeman) + "',mem ='" + SqlText(mem) + _
                               "',updtuser ='" + SqlText(updtuser) + "',updtdate ='" + CStr(Now) + "',motoNo ='" + SqlText(motoNo) + "',driverName ='" + SqlText(driverName) + _
                               "',partyName ='" + SqlText(partyName) + "',driverTel='" + SqlText(driverTel) + "',csNo='" & SqlText(csNo) & "',csname='" & SqlText(csName) & "',otherNo='" & SqlText(otherNo) & "',otherName='" & SqlText(otherName) & "',needupload=0 where " + selectstr
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()
    End Sub
    Public Function InsertUpload(ByVal orderNo As String, ByVal custNo As String, ByVal transportType As String, ByVal des As String, _
                           ByVal dep As String, ByVal mlg As String, ByVal takeTime As String, ByVal sendTime As String, _
                           ByVal cargoType As String, ByVal cargoName As String, ByVal package As String, ByVal pcs As String, _
                           ByVal vol As String, ByVal wt As String, ByVal calcVol As String, ByVal calcWt As String, _
                           ByVal priceType As String, ByVal Price As String, ByVal opType As String, ByVal paytype As String, _
                           ByVal sales As String, ByVal agentNo As String, ByVal agentName As String, _
                           ByVal consignorNo As String, ByVal consignorName As String, ByVal consignorTel As String, _
                           ByVal consignorAddr As String, ByVal consignorMan As String, ByVal consigneeNo As String, _
                           ByVal consigneeName As String, ByVal consigneeTel As String, ByVal consigneeAddr As String, _
                           ByVal consigneeman As String, ByVal mem As String, ByVal inptuser As String, _
                           ByVal motoNo As String, ByVal driverName As String, ByVal partyName As String, _
                           ByVal driverTel As String, ByVal motoGoTime As String, ByVal SignTime As String, _
                           ByVal SignName As String, _
                           ByVal SignMem As String, ByVal orderState As String, _
                           ByVal csNo As String, _
                           ByVal csName As String) As String
        Dim sqlstr As String = "insert into OrderInfo (" & _
                               "orderNo ,custNo ,transportType ,des ,dep ,mlg ,takeTime ,sendTime ,cargoType ,cargoName " & _
                               ",package ,pcs ,vol ,wt ,calcVol ,calcWt ,priceType ,Price ,opType ,paytype ,sales ,agentNo ," & _
                               "agentName ,consignorNo ,consignorName ,consignorTel ,consignorAddr ,consignorMan ," & _
                               "consigneeNo ,consigneeName ,consigneeTel ,consigneeAddr ,consigneeman ,mem ,inptuser ,motoNo ," & _
                               "driverName ,partyName ,driverTel,motoGoTime ,SignTime ,SignName ,SignMem ,orderState,csNo,csName) values ('" + SqlText(orderNo) + "','" + SqlText(custNo) + "','" + _
                               SqlText(transportType) + "','" + SqlText(des) + "','" + _
                               SqlText(dep) + "','" + SqlText(mlg) + "','" + SqlText(takeTime) + "','" + SqlText(sendTime) + "','" + SqlText(cargoType) + "','" + SqlText(cargoName) + "','" + _
                               SqlText(package) + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + SqlText(priceType) + "'," + Price + ",'" + SqlText(opType) + "','" + _
                               SqlText(paytype) + "','" + SqlText(sales) + "','" + SqlText(agentNo) + "','" + SqlText(agentName) + "','" + SqlText(consignorNo) + "','" + SqlText(consignorName) + "','" + SqlText(consignorTel) + "','" + SqlText(consignorAddr) + "','" + SqlText(consignorMan) + "','" + _
                               SqlText(consigneeNo) + "','" + SqlText(consigneeName) + "','" + SqlText(consigneeTel) + "','" + SqlText(consigneeAddr) + "','" + SqlText(consigneeman) + "','" + SqlText(mem) + "','" + SqlText(inptuser) + "','" + SqlText(motoNo) + "','" + SqlText(driverName) + "','" + _
                               SqlText(partyName) + "','" + SqlText(driverTel) + "','" + SqlText(motoGoTime) + "','" + SqlText(SignTime) + "','" + _
                               SqlText(SignName) + "','" + SqlText(SignMem) + "','" + SqlText(orderState) + "','" & SqlText(csNo) & "','" & SqlText(csName) & "')"
        Dim dbop1 As New DBOP.DBOPUP.DBOPUP

        dbop1.Update(sqlstr)
        dbop1.close()
        dbop1.Dispose()
    End Function

    Private Function SqlText(ByVal s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace("'", "''")
    End Function
End Class
