Imports DBOP
''' <summary>
''' Reads and saves mailset rows, using a fresh DBOP connection for each call.
''' </summary>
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
    ''' <summary>
    ''' id chooses the statement. With id "0" a new row is inserted; with id "7" the row where id=7
    ''' is updated. id is compared as a number, so non-numeric text throws, and for an id below zero
    ''' neither branch assigns sqlstr.
    ''' </summary>
    Public Sub save(ByVal id As String, ByVal email As String, ByVal username As String, ByVal pwd As String, ByVal mailserver As String)

        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        If id = 0 Then
            sqlstr = "insert into mailset (email ,username ,pwd ,mailserver) values ('" & Replace(email, "'", "''") & "','" & Replace(username, "'", "''") & "','" & Replace(pwd, "'", "''") & "','" & Replace(mailserver, "'", "''") & "')"

        End If
        If id > 0 Then
            ' id is placed unquoted in the WHERE clause as a numeric key.
            sqlstr = "update mailset set email='" & Replace(email, "'", "''") & "',username='" & Replace(username, "'", "''") & "',pwd='" & Replace(pwd, "'", "''") & "',mailserver='" & Replace(mailserver, "'", "''") & "' where id=" & id
        End If
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    
End Class
