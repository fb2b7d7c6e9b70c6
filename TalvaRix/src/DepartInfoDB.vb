Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes DepartInfo rows. Each call creates, closes and disposes its own DBOP instance.
''' </summary>
Public Class DepartInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' The isdel=0 filter hides soft-deleted rows. Extra conditions in selectstr must start
        ' with "and".
        sqlstr = "select " & viewstr & " from  DepartInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function


    Public Sub Insert(ByVal code As String, ByVal depart As String, ByVal man As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' The five values follow the column order code, depart, man, mem, inptuser, and each has
        ' its apostrophes doubled.
        sqlstr = "insert into DepartInfo (code ,depart ,man ,mem,inptuser ) values ('" & Replace(code, "'", "''") & "','" & Replace(depart, "'", "''") & "','" & Replace(man, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal code As String, ByVal depart As String, ByVal man As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' selectstr supplies the full condition after "where", for example "code='D01'". updtdate
        ' receives the current time as text.
        sqlstr = "update DepartInfo set code ='" & code & "',depart ='" & depart & "',man ='" & man & "',updtdate ='" & Now() & "',updtuser ='" & updtuser & "',mem='" & mem & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    
End Class
