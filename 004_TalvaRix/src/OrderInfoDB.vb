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
                               "driverName ,partyName ,driverTel,csNo,csName,otherNo,otherName) values ('" + orderNo + "','" + custNo + "','" + transportType + "','" + des + "','" + _
                               dep + "','" + mlg + "','" + takeTime + "','" + sendTime + "','" + cargoType + "','" + cargoName + "','" + _
                               package + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + priceType + "'," + Price + ",'" + opType + "','" + paytype + "','" + sales + "','" + _
                               agentNo + "','" + agentName + "','" + consignorNo + "','" + consignorName + "','" + consignorTel + "','" + consignorAddr + "','" + consignorMan + "','" + _
                               consigneeNo + "','" + consigneeName + "','" + consigneeTel + "','" + consigneeAddr + "','" + consigneeman + "','" + mem + "','" + inptuser + "','" + motoNo + "','" + driverName + "','" + partyName + "','" + driverTel + "','" & _
                               csNo & "','" & csName & "','" & otherNo & "','" & otherName & "')"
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
        Dim sqlstr As String = "update OrderInfo set orderNo ='" + orderNo + "',custNo ='" + custNo + "',transportType ='" + transportType + "',des ='" + des + _
                               "',dep ='" + dep + "',mlg ='" + mlg + "',takeTime ='" + takeTime + "',sendTime ='" + sendTime + "',cargoType ='" + cargoType + _
                               "',cargoName ='" + cargoName + "',package ='" + package + "',pcs =" + pcs + ",vol =" + vol + ",wt =" + wt + _
                               ",calcVol =" + calcVol + ",calcWt =" + calcWt + ",priceType ='" + priceType + "',Price ='" + Price + _
                               "',opType ='" + opType + "',paytype ='" + paytype + "',sales ='" + sales + "',agentNo ='" + agentNo + "',agentName ='" + agentName + _
                               "',consignorNo ='" + consignorNo + "',consignorName ='" + consignorName + "',consignorTel ='" + consignorTel + _
                               "',consignorAddr ='" + consignorAddr + "',consignorMan ='" + consignorMan + "',consigneeNo ='" + consigneeNo + "',consigneeName ='" + consigneeName + _
                               "',consigneeTel ='" + consigneeTel + "',consigneeAddr ='" + consigneeAddr + "',consigneeman ='" + consigneeman + "',mem ='" + mem + _
                               "',updtuser ='" + updtuser + "',updtdate ='" + CStr(Now) + "',motoNo ='" + motoNo + "',driverName ='" + driverName + _
                               "',partyName ='" + partyName + "',driverTel='" + driverTel + "',csNo='" & csNo & "',csname='" & csName & "',otherNo='" & otherNo & "',otherName='" & otherName & "',needupload=0 where " + selectstr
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
                               "driverName ,partyName ,driverTel,motoGoTime ,SignTime ,SignName ,SignMem ,orderState,csNo,csName) values ('" + orderNo + "','" + custNo + "','" + _
                               transportType + "','" + des + "','" + _
                               dep + "','" + mlg + "','" + takeTime + "','" + sendTime + "','" + cargoType + "','" + cargoName + "','" + _
                               package + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + priceType + "'," + Price + ",'" + opType + "','" + _
                               paytype + "','" + sales + "','" + agentNo + "','" + agentName + "','" + consignorNo + "','" + consignorName + "','" + consignorTel + "','" + consignorAddr + "','" + consignorMan + "','" + _
                               consigneeNo + "','" + consigneeName + "','" + consigneeTel + "','" + consigneeAddr + "','" + consigneeman + "','" + mem + "','" + inptuser + "','" + motoNo + "','" + driverName + "','" + _
                               partyName + "','" + driverTel + "','" + motoGoTime + "','" + SignTime + "','" + _
                               SignName + "','" + SignMem + "','" + orderState + "','" & csNo & "','" & csName & "')"
        Dim dbop1 As New DBOP.DBOPUP.DBOPUP

        dbop1.Update(sqlstr)
        dbop1.close()
        dbop1.Dispose()
    End Function
End Class
