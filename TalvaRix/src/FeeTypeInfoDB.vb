''' <summary>
''' Maintains the feeType list. Info selects rows with isdel=0, Insert adds a type number and name,
''' and Update rewrites both fields on rows matched by a caller condition. Each call opens its own
''' DBOP.DBOP, runs one statement and closes and disposes it.
''' </summary>
Public Class FeeTypeInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        '查找函数建立
        '返回是数据表
        '参数是三个
        Dim sqlstr As String = "select " & viewstr & " from  feeType where isdel=0 " & selectstr & " " & orderstr
        Dim dbop As New DBOP.DBOP
        Dim sdt As DataTable = dbop.search(sqlstr).Tables(0)
        dbop.close()
        dbop.Dispose()
        Return sdt
    End Function

    '插入函数.
    Public Sub Insert(ByVal feetypeno As String, ByVal feetypename As String)
        Dim sqlstr As String = "insert into feeType (feetypeno ,feetypename ) values ('" + Replace(feetypeno, "'", "''") + "','" + Replace(feetypename, "'", "''") + "' )"
        Dim dbop As New DBOP.DBOP
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()

    End Sub

    '修改函数.
    Public Sub Update(ByVal feetypeno As String, ByVal feetypename As String, ByVal selectstr As String)
        ' Unlike Insert, the values go in without quote doubling. selectstr follows where
        ' directly, so it is a whole condition such as id=3.
        Dim sqlstr As String = "update feeType set feetypeno ='" + feetypeno + "',feetypename ='" + feetypename + "'  where " + selectstr
        Dim dbop As New DBOP.DBOP
        dbop.Update(sqlstr)
        dbop.close()
        dbop.Dispose()
    End Sub

End Class
