Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes UserInfo rows. Each call uses its own DBOP connection, closed and disposed
''' after the one statement.
''' </summary>
Public Class UserInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' Info reads the UserInfo table itself. selectstr adds "and ..." clauses after isdel=0.
        sqlstr = "select " & viewstr & " from UserInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    ''' <summary>
    ''' Same query shape as Info, but it reads User_Info, so viewstr may name columns found only
    ''' there.
    ''' </summary>
    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        sqlstr = "select " & viewstr & " from User_Info where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        InfoView = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()
    End Function
    Public Sub Insert(ByVal code As String, ByVal cname As String, ByVal duty As String, ByVal depart As String, ByVal departCode As String, ByVal login As String, ByVal email As String, ByVal tel As String, ByVal mobile As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' login is spliced in without quotes, so it must be numeric text. All the other values are
        ' quoted with apostrophes doubled.
        sqlstr = "insert into UserInfo (code ,cname ,duty ,depart ,departCode ,login ,email ,tel ,mobile ,mem ,inptuser) values ('" & Replace(code, "'", "''") & "','" & Replace(cname, "'", "''") & "','" & Replace(duty, "'", "''") & "','" & Replace(depart, "'", "''") & "','" & Replace(departCode, "'", "''") & "'," & login & ", '" & Replace(email, "'", "''") & "','" & Replace(tel, "'", "''") & "','" & Replace(mobile, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

    Public Sub Update(ByVal code As String, ByVal cname As String, ByVal duty As String, ByVal depart As String, ByVal departCode As String, ByVal login As String, ByVal email As String, ByVal tel As String, ByVal mobile As String, ByVal mem As String, ByVal updtdate As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' updtdate comes from the caller instead of Now(), so the caller chooses the timestamp.
        ' selectstr must be a complete condition, and login is again unquoted.
        sqlstr = "update UserInfo set code ='" & code & "',cname ='" & cname & "', duty ='" & duty & "',depart ='" & depart & "',departCode ='" & departCode & "',login =" & login & ",email ='" & email & "',tel ='" & tel & "',mobile ='" & mobile & "',mem ='" & mem & "',updtdate ='" & updtdate & "',updtuser='" & updtuser & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

End Class
