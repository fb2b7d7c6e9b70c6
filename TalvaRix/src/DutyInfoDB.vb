Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes DutyInfo rows, one short-lived DBOP connection per call.
''' </summary>
Public Class DutyInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr is appended after "isdel=0 ", so it is empty or starts with "and".
        sqlstr = "select " & viewstr & " from  DutyInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal duty As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' The columns are listed as duty, inptuser, mem, not in parameter order, so the values are
        ' placed to match the columns.
        sqlstr = "insert into DutyInfo (duty ,inptuser ,mem) values ('" & Replace(duty, "'", "''") & "','" & Replace(inptuser, "'", "''") & "', '" & Replace(mem, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal duty As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' updtuser and updtdate are refreshed. selectstr is the entire condition, such as "id=4".
        sqlstr = "update DutyInfo set duty='" & duty & "',mem='" & mem & "', updtuser='" & updtuser & "',updtdate='" & Now() & "'  where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
End Class
