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
                               "driverName ,partyName ,driverTel,csNo,csName,otherNo,otherName) values ('" + Esc(orderNo) + "','" + Esc(custNo) + "','" + Esc(transportType) + "','" + Esc(des) + "','" + _
                               Esc(dep) + "','" + Esc(mlg) + "','" + Esc(takeTime) + "','" + Esc(sendTime) + "','" + Esc(cargoType) + "','" + Esc(cargoName) + "','" + _
                               Esc(package) + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + Esc(priceType) + "'," + Price + ",'" + Esc(opType) + "','" + Esc(paytype) + "','" + Esc(sales) + "','" + _
                               Esc(agentNo) + "','" + Esc(agentName) + "','" + Esc(consignorNo) + "','" + Esc(consignorName) + "','" + Esc(consignorTel) + "','" + Esc(consignorAddr) + "','" + Esc(consignorMan) + "','" + _
                               Esc(consigneeNo) + "','" + Esc(consigneeName) + "','" + Esc(consigneeTel) + "','" + Esc(consigneeAddr) + "','" + Esc(consigneeman) + "','" + Esc(mem) + "','" + Esc(inptuser) + "','" + Esc(motoNo) + "','" + Esc(driverName) + "','" + Esc(partyName) + "','" + Esc(driverTel) + "','" & _
                               Esc(csNo) & "','" & Esc(csName) & "','" & Esc(otherNo) & "','" & Esc(otherName) & "')"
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
        Dim sqlstr As String = "update OrderInfo set orderNo ='" + Esc(orderNo) + "',custNo ='" + Esc(custNo) + "',transportType ='" + Esc(transportType) + "',des ='" + Esc(des) + _
                               "',dep ='" + Esc(dep) + "',mlg ='" + Esc(mlg) + "',takeTime ='" + Esc(takeTime) + "',sendTime ='" + Esc(sendTime) + "',cargoType ='" + Esc(cargoType) + _
                               "',cargoName ='" + Esc(cargoName) + "',package ='" + Esc(package) + "',pcs =" + pcs + ",vol =" + vol + ",wt =" + wt + _
                               ",calcVol =" + calcVol + ",calcWt =" + calcWt + ",priceType ='" + Esc(priceType) + "',Price ='" + Esc(Price) + _
                               "',opType ='" + Esc(opType) + "',paytype ='" + Esc(paytype) + "',sales ='" + Esc(sales) + "',agentNo ='" + Esc(agentNo) + "',agentName ='" + Esc(agentName) + _
                               "',consignorNo ='" + Esc(consignorNo) + "',consignorName ='" + Esc(consignorName) + "',consignorTel ='" + Esc(consignorTel) + _
                               "',consignorAddr ='" + Esc(consignorAddr) + "',consignorMan ='" + Esc(consignorMan) + "',consigneeNo ='" + Esc(consigneeNo) + "',consigneeName ='" + Esc(consigneeName) + _
                               "',consigneeTel ='" + Esc(consigneeTel) + "',consigneeAddr ='" + Esc(consigneeAddr) + "',consigneeman ='" + Esc(consigneeman) + "',mem ='" + Esc(mem) + _
                               "',updtuser ='" + Esc(updtuser) + "',updtdate ='" + CStr(Now) + "',motoNo ='" + Esc(motoNo) + "',driverName ='" + Esc(driverName) + _
                               "',partyName ='" + Esc(partyName) + "',driverTel='" + Esc(driverTel) + "',csNo='" & Esc(csNo) & "',csname='" & Esc(csName) & "',otherNo='" & Esc(otherNo) & "',otherName='" & Esc(otherName) & "',needupload=0 where " + selectstr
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
                               "driverName ,partyName ,driverTel,motoGoTime ,SignTime ,SignName ,SignMem ,orderState,csNo,csName) values ('" + Esc(orderNo) + "','" + Esc(custNo) + "','" + _
                               Esc(transportType) + "','" + Esc(des) + "','" + _
                               Esc(dep) + "','" + Esc(mlg) + "','" + Esc(takeTime) + "','" + Esc(sendTime) + "','" + Esc(cargoType) + "','" + Esc(cargoName) + "','" + _
                               Esc(package) + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + Esc(priceType) + "'," + Price + ",'" + Esc(opType) + "','" + _
                               Esc(paytype) + "','" + Esc(sales) + "','" + Esc(agentNo) + "','" + Esc(agentName) + "','" + Esc(consignorNo) + "','" + Esc(consignorName) + "','" + Esc(consignorTel) + "','" + Esc(consignorAddr) + "','" + Esc(consignorMan) + "','" + _
                               Esc(consigneeNo) + "','" + Esc(consigneeName) + "','" + Esc(consigneeTel) + "','" + Esc(consigneeAddr) + "','" + Esc(consigneeman) + "','" + Esc(mem) + "','" + Esc(inptuser) + "','" + Esc(motoNo) + "','" + Esc(driverName) + "','" + _
                               Esc(partyName) + "','" + Esc(driverTel) + "','" + Esc(motoGoTime) + "','" + Esc(SignTime) + "','" + _
                               Esc(SignName) + "','" + Esc(SignMem) + "','" + Esc(orderState) + "','" & Esc(csNo) & "','" & Esc(csName) & "')"
        Dim dbop1 As New DBOP.DBOPUP.DBOPUP

        dbop1.Update(sqlstr)
        dbop1.close()
        dbop1.Dispose()
    End Function

    Private Function Esc(ByVal s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace("'", "''")
    End Function
End Class
