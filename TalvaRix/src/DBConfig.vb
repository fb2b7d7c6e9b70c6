Imports DBOP.DBOP

Public Class DBConfig
    Public Function getDBConfig() As DataTable
        Dim dbop As New DBOP.DBOP
        Dim dInfo As New DataTable
        Dim sqlstr As String
        dInfo = dbop.search("select * from dbconfig").Tables(0)
        ' An empty table gets a first row with usedot 1; otherwise every row's usedot rises by
        ' one, so each call counts one use.
        If dInfo.Rows.Count = 0 Then
            sqlstr = "insert into dbconfig (usedate,usedot) values ('" & Now & "','" & 1 & "')"
        Else
            sqlstr = "update dbconfig set usedot=usedot+1"
        End If
        dbop.Update(sqlstr)
        dInfo.Clear()
        ' The table is read again after the write, so a stored usedot of 4 comes back as 5.
        dInfo = dbop.search("select * from dbconfig").Tables(0)
        Return dInfo
    End Function
End Class
