Option Strict Off
Option Explicit On 
Imports DBOP
Public Class ClientInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        sqlstr = "select " & viewstr & " from  ClientInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal code As String, ByVal company As String, ByVal type As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal mnemonic As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        sqlstr = "insert into ClientInfo (code ,company ,type,addr ,man ,tel ,fax ,email,mem,inptuser,mnemonic) values ('" & SqlText(code) & "','" & SqlText(company) & "','" & SqlText(type) & "','" & SqlText(addr) & "','" & SqlText(man) & "','" & SqlText(tel) & "','" & SqlText(fax) & "','" & SqlText(email) & "','" & SqlText(mem) & "','" & SqlText(inptuser) & "','" & SqlText(mnemonic) & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal code As String, ByVal company As String, ByVal type As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal mnemonic As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        sqlstr = "update ClientInfo set code ='" & SqlText(code) & "',company ='" & SqlText(company) & "',type='" & SqlText(type) & "',addr ='" & SqlText(addr) & "',man ='" & SqlText(man) & "',tel ='" & SqlText(tel) & "',fax ='" & SqlText(fax) & "',email ='" & SqlText(email) & "',mem ='" & SqlText(mem) & "',mnemonic ='" & SqlText(mnemonic) & "',updtuser ='" & SqlText(updtuser) & "',updtdate ='" & Now() & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

    Private Function SqlText(ByVal s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace("'", "''")
    End Function

End Class
