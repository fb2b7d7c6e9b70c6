Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes OpType rows. Unlike the other tables here, no inptuser, updtuser or updtdate is
''' recorded.
''' </summary>
Public Class OpTypeDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' Only rows with isdel=0 are returned. selectstr must be empty or begin with "and".
        sqlstr = "select " & viewstr & " from  OpType where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()
    End Function

    Public Sub Insert(ByVal optype As String, ByVal mem As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Both values have their apostrophes doubled before being quoted.
        sqlstr = "insert into OpType (optype,mem) values ('" & Replace(optype, "'", "''") & "','" & Replace(mem, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

    Public Sub Update(ByVal optype As String, ByVal mem As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Changes only optype and mem on the rows matched by selectstr, a complete condition such
        ' as "id=2".
        sqlstr = "update OpType set optype='" & Replace(optype, "'", "''") & "',mem='" & Replace(mem, "'", "''") & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

End Class
