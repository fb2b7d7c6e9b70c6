Imports DBOP
Public Class MailSetDB
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        sqlstr = "select " & viewstr & " from  mailset where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function
    Private Function SqlText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function
    Public Sub save(ByVal id As String, ByVal email As String, ByVal username As String, ByVal pwd As String, ByVal mailserver As String)

        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        If id = 0 Then
            sqlstr = "insert into mailset (email ,username ,pwd ,mailserver) values ('" & SqlText(email) & "','" & SqlText(username) & "','" & SqlText(pwd) & "','" & SqlText(mailserver) & "')"

        End If
        If id > 0 Then
            sqlstr = "update mailset set email='" & SqlText(email) & "',username='" & SqlText(username) & "',pwd='" & SqlText(pwd) & "',mailserver='" & SqlText(mailserver) & "' where id=" & id
        End If
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    
End Class
