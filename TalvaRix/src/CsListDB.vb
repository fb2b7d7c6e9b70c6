''' <summary>
''' Reads and writes CsList rows. InfoView and Info select rows with isdel=0 from CsListView or
''' CsList, and Insert either adds a row or rewrites one by id. Each method builds its whole SQL
''' text, runs one statement on a new DBOP.DBOP, and closes and disposes that instance before
''' returning.
''' </summary>
Public Class CsListDB
    ''' <summary>
    ''' selectstr goes right after isdel=0, so it must be empty or begin with and. For example,
    ''' selectstr "and orderno='A1'" with orderstr "order by cstime" gives select * from CsListView
    ''' where isdel=0 and orderno='A1' order by cstime.
    ''' </summary>
    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  CsListView where isdel=0 " & selectstr & " " & orderstr
        Dim dbop As New DBOP.DBOP
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    ''' <summary>
    ''' Same clause rules as InfoView, but it reads the CsList table itself.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  CsList where isdel=0 " & selectstr & " " & orderstr
        Dim dbop As New DBOP.DBOP
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    Public Sub Insert(ByVal id As String, ByVal orderno As String, ByVal clientno As String, ByVal clientname As String, ByVal cstime As String, ByVal cscontent As String, ByVal opname As String)
        Dim s As String
        Dim sqlstr As String
        ' id must be numeric text, because CDbl throws otherwise. Zero builds an insert that fills
        ' inptuser. A positive id builds an update of that row that fills updtuser and sets
        ' updtdate to Now, converted in the current culture's format. Quotes are doubled, so
        ' O'Neil is written as 'O''Neil'.
        If CDbl(id) = 0 Then
            sqlstr = "insert into CsList (orderno ,clientno ,clientname ,cstime ,cscontent,inptuser) values ('" + Replace(orderno, "'", "''") + "','" + Replace(clientno, "'", "''") + "','" + Replace(clientname, "'", "''") + "', '" + Replace(cstime, "'", "''") + "','" + Replace(cscontent, "'", "''") + "','" + Replace(opname, "'", "''") + "')"
        End If
        If CDbl(id) > 0 Then
            s = "update CsList set orderno='" & Replace(orderno, "'", "''") & "',clientno='" & Replace(clientno, "'", "''") & "',clientname='" & Replace(clientname, "'", "''") & "',cscontent='" & Replace(cscontent, "'", "''") + "', updtuser='" + Replace(opname, "'", "''") + "',cstime='" & Replace(cstime, "'", "''") & "',updtdate='" & Now & "' where id=" & id & ""
            sqlstr = s
        End If
        Dim dbop As New DBOP.DBOP
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()

    End Sub

End Class
