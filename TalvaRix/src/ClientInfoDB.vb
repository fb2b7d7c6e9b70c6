Option Strict Off
Option Explicit On 
Imports DBOP
''' <summary>
''' Reads and writes ClientInfo rows, with a new DBOP connection opened and released inside every
''' method.
''' </summary>
Public Class ClientInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' Only rows with isdel=0 are returned. viewstr, selectstr and orderstr are pasted in
        ' unchanged, so selectstr must be empty or begin with "and".
        sqlstr = "select " & viewstr & " from  ClientInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal code As String, ByVal company As String, ByVal type As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal mnemonic As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Every value, type included, is quoted with its apostrophes doubled. A company typed as
        ' O'Neil is stored as the literal 'O''Neil'.
        sqlstr = "insert into ClientInfo (code ,company ,type,addr ,man ,tel ,fax ,email,mem,inptuser,mnemonic) values ('" & Replace(code, "'", "''") & "','" & Replace(company, "'", "''") & "','" & Replace(type, "'", "''") & "','" & Replace(addr, "'", "''") & "','" & Replace(man, "'", "''") & "','" & Replace(tel, "'", "''") & "','" & Replace(fax, "'", "''") & "','" & Replace(email, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "','" & Replace(mnemonic, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal code As String, ByVal company As String, ByVal type As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal mnemonic As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Rewrites every editable column on each row that matches selectstr, a complete condition
        ' such as "id=12". updtuser and updtdate are stamped, while inptuser is left as first
        ' written.
        sqlstr = "update ClientInfo set code ='" & Replace(code, "'", "''") & "',company ='" & Replace(company, "'", "''") & "',type='" & Replace(type, "'", "''") & "',addr ='" & Replace(addr, "'", "''") & "',man ='" & Replace(man, "'", "''") & "',tel ='" & Replace(tel, "'", "''") & "',fax ='" & Replace(fax, "'", "''") & "',email ='" & Replace(email, "'", "''") & "',mem ='" & Replace(mem, "'", "''") & "',mnemonic ='" & Replace(mnemonic, "'", "''") & "',updtuser ='" & Replace(updtuser, "'", "''") & "',updtdate ='" & Now() & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

End Class
