''' <summary>
''' Reads and writes OrderInfo rows. InfoView and Info return rows with isdel=0, Insert adds an
''' order, and Update rewrites matched orders and clears needupload. InsertUpload adds an order that
''' carries motoGoTime, SignTime, SignName, SignMem and orderState, using a DBOP.DBOPUP. All SQL is
''' assembled by concatenation. The first four methods share the class-level DBOP instance and close
''' and dispose it when their statement ends.
''' </summary>
Public Class OrderInfoDB

    ''' <summary>
    ''' Created once for each OrderInfoDB object. InfoView, Info, Insert and Update all use it, and
    ''' each of them calls close and Dispose on it after its statement. InsertUpload never touches
    ''' it and makes its own instance.
    ''' </summary>
    Dim dbop As New DBOP.DBOP
    ''' <summary>
    ''' selectstr is placed right after isdel=0, so it must be empty or begin with and; orderstr is
    ''' appended last. With viewstr orderNo,des, selectstr "and custNo='C01'" and orderstr "order by
    ''' orderNo", the query is select orderNo,des from OrderInfoView1 where isdel=0 and custNo='C01'
    ''' order by orderNo.
    ''' </summary>
    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  OrderInfoView1 where isdel=0 " & selectstr & " " & orderstr
        ' Only the first table of the result from search is kept.
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        ' The instance is closed before return. The DataTable is an in-memory ADO.NET object that
        ' is already filled, so the caller still reads its rows.
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    ''' <summary>
    ''' Same clause rules as InfoView, but against the OrderInfo table, so every column named in
    ''' viewstr must exist there.
    ''' </summary>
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

    ''' <summary>
    ''' Adds one order through the shared instance. Text arguments are quote-doubled, so a value
    ''' like O'Brien is written as 'O''Brien' and stored as typed. pcs, vol, wt, calcVol, calcWt and
    ''' Price are not quote-doubled, because they go in as bare numbers.
    ''' </summary>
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
        ' The column list and the values list are paired by position, so a field added or moved in
        ' one must be added or moved at the same place in the other. The six numeric arguments sit
        ' between commas with no quotes, so each must be non-empty numeric SQL text such as 3 or
        ' 12.5. An empty one leaves ,, in the text and the statement fails.
        Dim sqlstr As String = "insert into OrderInfo (" & _
                               "orderNo ,custNo ,transportType ,des ,dep ,mlg ,takeTime ,sendTime ,cargoType ,cargoName " & _
                               ",package ,pcs ,vol ,wt ,calcVol ,calcWt ,priceType ,Price ,opType ,paytype ,sales ,agentNo ," & _
                               "agentName ,consignorNo ,consignorName ,consignorTel ,consignorAddr ,consignorMan ," & _
                               "consigneeNo ,consigneeName ,consigneeTel ,consigneeAddr ,consigneeman ,mem ,inptuser ,motoNo ," & _
                               "driverName ,partyName ,driverTel,csNo,csName,otherNo,otherName) values ('" + Replace(orderNo, "'", "''") + "','" + Replace(custNo, "'", "''") + "','" + Replace(transportType, "'", "''") + "','" + Replace(des, "'", "''") + "','" + _
                               Replace(dep, "'", "''") + "','" + Replace(mlg, "'", "''") + "','" + Replace(takeTime, "'", "''") + "','" + Replace(sendTime, "'", "''") + "','" + Replace(cargoType, "'", "''") + "','" + Replace(cargoName, "'", "''") + "','" + _
                               Replace(package, "'", "''") + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + Replace(priceType, "'", "''") + "'," + Price + ",'" + Replace(opType, "'", "''") + "','" + Replace(paytype, "'", "''") + "','" + Replace(sales, "'", "''") + "','" + _
                               Replace(agentNo, "'", "''") + "','" + Replace(agentName, "'", "''") + "','" + Replace(consignorNo, "'", "''") + "','" + Replace(consignorName, "'", "''") + "','" + Replace(consignorTel, "'", "''") + "','" + Replace(consignorAddr, "'", "''") + "','" + Replace(consignorMan, "'", "''") + "','" + _
                               Replace(consigneeNo, "'", "''") + "','" + Replace(consigneeName, "'", "''") + "','" + Replace(consigneeTel, "'", "''") + "','" + Replace(consigneeAddr, "'", "''") + "','" + Replace(consigneeman, "'", "''") + "','" + Replace(mem, "'", "''") + "','" + Replace(inptuser, "'", "''") + "','" + Replace(motoNo, "'", "''") + "','" + Replace(driverName, "'", "''") + "','" + Replace(partyName, "'", "''") + "','" + Replace(driverTel, "'", "''") + "','" & _
                               Replace(csNo, "'", "''") & "','" & Replace(csName, "'", "''") & "','" & Replace(otherNo, "'", "''") & "','" & Replace(otherName, "'", "''") & "')"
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
        ' Every field that Insert writes, except inptuser, is rewritten, including orderNo.
        ' updtuser is set, and updtdate gets CStr(Now) in the current culture's date format. Here
        ' Price is quote-doubled and written as a quoted string, while pcs, vol, wt, calcVol and
        ' calcWt stay bare numbers. needupload is set to 0 on each update. selectstr follows where
        ' directly, so it must be a whole condition such as orderNo='A100' and isdel=0, not one
        ' starting with and.
        Dim sqlstr As String = "update OrderInfo set orderNo ='" + Replace(orderNo, "'", "''") + "',custNo ='" + Replace(custNo, "'", "''") + "',transportType ='" + Replace(transportType, "'", "''") + "',des ='" + Replace(des, "'", "''") + _
                               "',dep ='" + Replace(dep, "'", "''") + "',mlg ='" + Replace(mlg, "'", "''") + "',takeTime ='" + Replace(takeTime, "'", "''") + "',sendTime ='" + Replace(sendTime, "'", "''") + "',cargoType ='" + Replace(cargoType, "'", "''") + _
                               "',cargoName ='" + Replace(cargoName, "'", "''") + "',package ='" + Replace(package, "'", "''") + "',pcs =" + pcs + ",vol =" + vol + ",wt =" + wt + _
                               ",calcVol =" + calcVol + ",calcWt =" + calcWt + ",priceType ='" + Replace(priceType, "'", "''") + "',Price ='" + Replace(Price, "'", "''") + _
                               "',opType ='" + Replace(opType, "'", "''") + "',paytype ='" + Replace(paytype, "'", "''") + "',sales ='" + Replace(sales, "'", "''") + "',agentNo ='" + Replace(agentNo, "'", "''") + "',agentName ='" + Replace(agentName, "'", "''") + _
                               "',consignorNo ='" + Replace(consignorNo, "'", "''") + "',consignorName ='" + Replace(consignorName, "'", "''") + "',consignorTel ='" + Replace(consignorTel, "'", "''") + _
                               "',consignorAddr ='" + Replace(consignorAddr, "'", "''") + "',consignorMan ='" + Replace(consignorMan, "'", "''") + "',consigneeNo ='" + Replace(consigneeNo, "'", "''") + "',consigneeName ='" + Replace(consigneeName, "'", "''") + _
                               "',consigneeTel ='" + Replace(consigneeTel, "'", "''") + "',consigneeAddr ='" + Replace(consigneeAddr, "'", "''") + "',consigneeman ='" + Replace(consigneeman, "'", "''") + "',mem ='" + Replace(mem, "'", "''") + _
                               "',updtuser ='" + Replace(updtuser, "'", "''") + "',updtdate ='" + CStr(Now) + "',motoNo ='" + Replace(motoNo, "'", "''") + "',driverName ='" + Replace(driverName, "'", "''") + _
                               "',partyName ='" + Replace(partyName, "'", "''") + "',driverTel='" + Replace(driverTel, "'", "''") + "',csNo='" & Replace(csNo, "'", "''") & "',csname='" & Replace(csName, "'", "''") & "',otherNo='" & Replace(otherNo, "'", "''") & "',otherName='" & Replace(otherName, "'", "''") & "',needupload=0 where " + selectstr
        ' Every row that selectstr matches receives the same values, so a condition matching
        ' several orders overwrites each of them with this one set of fields.
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the same kind of insert as Insert, with the same quote doubling and the same six bare
    ''' numeric fields. It drops otherNo and otherName and adds motoGoTime, SignTime, SignName,
    ''' SignMem and orderState, so these are stored in the new row at once.
    ''' </summary>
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
        ' Columns and values again pair by position. Here csNo and csName close both lists, after
        ' orderState.
        Dim sqlstr As String = "insert into OrderInfo (" & _
                               "orderNo ,custNo ,transportType ,des ,dep ,mlg ,takeTime ,sendTime ,cargoType ,cargoName " & _
                               ",package ,pcs ,vol ,wt ,calcVol ,calcWt ,priceType ,Price ,opType ,paytype ,sales ,agentNo ," & _
                               "agentName ,consignorNo ,consignorName ,consignorTel ,consignorAddr ,consignorMan ," & _
                               "consigneeNo ,consigneeName ,consigneeTel ,consigneeAddr ,consigneeman ,mem ,inptuser ,motoNo ," & _
                               "driverName ,partyName ,driverTel,motoGoTime ,SignTime ,SignName ,SignMem ,orderState,csNo,csName) values ('" + Replace(orderNo, "'", "''") + "','" + Replace(custNo, "'", "''") + "','" + _
                               Replace(transportType, "'", "''") + "','" + Replace(des, "'", "''") + "','" + _
                               Replace(dep, "'", "''") + "','" + Replace(mlg, "'", "''") + "','" + Replace(takeTime, "'", "''") + "','" + Replace(sendTime, "'", "''") + "','" + Replace(cargoType, "'", "''") + "','" + Replace(cargoName, "'", "''") + "','" + _
                               Replace(package, "'", "''") + "'," + pcs + "," + vol + "," + wt + "," + calcVol + "," + calcWt + ",'" + Replace(priceType, "'", "''") + "'," + Price + ",'" + Replace(opType, "'", "''") + "','" + _
                               Replace(paytype, "'", "''") + "','" + Replace(sales, "'", "''") + "','" + Replace(agentNo, "'", "''") + "','" + Replace(agentName, "'", "''") + "','" + Replace(consignorNo, "'", "''") + "','" + Replace(consignorName, "'", "''") + "','" + Replace(consignorTel, "'", "''") + "','" + Replace(consignorAddr, "'", "''") + "','" + Replace(consignorMan, "'", "''") + "','" + _
                               Replace(consigneeNo, "'", "''") + "','" + Replace(consigneeName, "'", "''") + "','" + Replace(consigneeTel, "'", "''") + "','" + Replace(consigneeAddr, "'", "''") + "','" + Replace(consigneeman, "'", "''") + "','" + Replace(mem, "'", "''") + "','" + Replace(inptuser, "'", "''") + "','" + Replace(motoNo, "'", "''") + "','" + Replace(driverName, "'", "''") + "','" + _
                               Replace(partyName, "'", "''") + "','" + Replace(driverTel, "'", "''") + "','" + Replace(motoGoTime, "'", "''") + "','" + Replace(SignTime, "'", "''") + "','" + _
                               Replace(SignName, "'", "''") + "','" + Replace(SignMem, "'", "''") + "','" + Replace(orderState, "'", "''") + "','" & Replace(csNo, "'", "''") & "','" & Replace(csName, "'", "''") & "')"
        ' A new DBOP.DBOPUP is created for this call instead of using the shared dbop field, and
        ' it is closed and disposed when the insert ends. This method therefore does not depend on
        ' the state of the shared instance.
        Dim dbop1 As New DBOP.DBOPUP.DBOPUP

        dbop1.Update(sqlstr)
        dbop1.close()
        dbop1.Dispose()
    End Function
End Class
