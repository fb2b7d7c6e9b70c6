Imports DBOP.DBOPUP
Imports DBOP
Public Class OrderTraceDB

    ''' <summary>
    ''' Reads OrderTraceView rows with isdel=0. selectstr must be empty or start with and, and
    ''' orderstr is appended last.
    ''' </summary>
    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  OrderTraceView where isdel=0 " & selectstr & " " & orderstr
        Dim dbop As New DBOP.DBOP
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    ''' <summary>
    ''' Same query pattern, but on the OrderTrace table itself.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立,用于运单跟踪
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  OrderTrace where isdel=0 " & selectstr & " " & orderstr
        Dim dbop As New DBOP.DBOP
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    ''' <summary>
    ''' Adds a trace row, then sets needupload=0 on the OrderInfo rows with the same orderno and
    ''' isdel=0. Both statements run through one DBOP instance, and orderno is quote-doubled in
    ''' both.
    ''' </summary>
    Public Sub Insert(ByVal orderno As String, ByVal tracestate As String, ByVal tracedes As String, ByVal tracedate As String, ByVal mem As String, ByVal inptuser As String)
        Dim sqlstr As String = "insert into OrderTrace (orderno ,tracestate ,tracedes ,tracedate ,mem,inptuser) values ('" + Replace(orderno, "'", "''") + "','" + Replace(tracestate, "'", "''") + "','" + Replace(tracedes, "'", "''") + "', '" + Replace(tracedate, "'", "''") + "','" + Replace(mem, "'", "''") + "','" + Replace(inptuser, "'", "''") + "')"
        Dim sqlstr1 As String = "update orderinfo set needupload=0 where isdel=0 and orderno='" & Replace(orderno, "'", "''") & "'"
        Dim dbop As New DBOP.DBOP
        ' If the insert throws, the needupload reset never runs, but Finally still closes and
        ' disposes the instance.
        Try
            dbop.Update(sqlstr)
            dbop.Update(sqlstr1)
        Finally
            dbop.close()
            dbop.Dispose()
        End Try

    End Sub

    '修改函数.
    Public Sub Update(ByVal tracestate As String, ByVal tracedes As String, ByVal tracedate As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String, ByVal orderno As String)

        ' These values and orderno go in without quote doubling. selectstr follows where as a
        ' whole condition, and orderno is used only to reset needupload on the matching order.
        Dim sqlstr As String = "update OrderTrace set tracestate='" + tracestate + "',tracedes='" + tracedes + "',tracedate='" + tracedate + "', updtuser='" + updtuser + _
                               "',mem='" + mem + "' where " + selectstr
        Dim sqlstr1 As String = "update orderinfo set needupload=0 where isdel=0 and orderno='" & orderno & "'"
        Dim dbop As New DBOP.DBOP
        dbop.Update(sqlstr)
        ' Runs after the trace update, so the order flag is reset only once the trace write has
        ' returned.
        dbop.Update(sqlstr1)
        dbop.close()
        dbop.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the trace row through a separate DBOP.DBOPUP instance. Values are not quote-doubled,
    ''' and needupload is not changed.
    ''' </summary>
    Public Sub InsertUpload(ByVal orderno As String, ByVal tracestate As String, ByVal tracedes As String, ByVal tracedate As String, ByVal mem As String, ByVal inptuser As String)
        Dim sqlstr As String = "insert into OrderTrace (orderno ,tracestate ,tracedes ,tracedate ,mem,inptuser) values ('" + orderno + "','" + tracestate + "','" + tracedes + "', '" + tracedate + "','" + mem + "','" + inptuser + "')"
        Dim dbop As New DBOP.DBOPUP.DBOPUP
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()
    End Sub


End Class
