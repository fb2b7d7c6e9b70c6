Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes MlgInfo rows, keyed by start and arrive with a mlg value. Each call owns one
''' DBOP connection.
''' </summary>
Public Class MlgInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr follows the isdel=0 filter, so it must be empty or begin with "and".
        sqlstr = "select " & viewstr & " from  MlgInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal start As String, ByVal arrive As String, ByVal mlg As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' mlg is written as a quoted literal, so the value reaches the database as text.
        sqlstr = "insert into MlgInfo (start ,arrive ,mlg ,inptuser) values ('" & Replace(start, "'", "''") & "','" & Replace(arrive, "'", "''") & "','" & mlg & "','" & inptuser & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal start As String, ByVal arrive As String, ByVal mlg As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' selectstr must be a complete condition. updtdate is taken from Now() rather than from
        ' the caller.
        sqlstr = "update MlgInfo set start ='" & Replace(start, "'", "''") & "',arrive ='" & Replace(arrive, "'", "''") & "',mlg ='" & mlg & "',updtdate ='" & Now() & "',updtuser ='" & updtuser & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
End Class
