Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes MotoType rows, one DBOP connection per call.
''' </summary>
Public Class MotoTypeDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr is appended after "isdel=0 ", so any extra condition starts with "and".
        sqlstr = "select " & viewstr & " from  MotoType where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal motoname As String, ByVal loadwt As String, ByVal loadvol As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' The column list ends with inptuser, mem, which is the reverse of the parameter order, so
        ' the values are arranged to match the columns.
        sqlstr = "insert into MotoType (motoname ,loadwt ,loadvol ,inptuser ,mem) values ('" & Replace(motoname, "'", "''") & "','" & Replace(loadwt, "'", "''") & "','" & Replace(loadvol, "'", "''") & "','" & Replace(inptuser, "'", "''") & "','" & Replace(mem, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal motoname As String, ByVal loadwt As String, ByVal loadvol As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' selectstr is the full condition. updtdate is set to Now() and updtuser to the caller's
        ' name.
        sqlstr = "update MotoType set motoname ='" & Replace(motoname, "'", "''") & "',loadwt ='" & Replace(loadwt, "'", "''") & "',loadvol ='" & Replace(loadvol, "'", "''") & "',updtdate ='" & Now() & "',updtuser ='" & Replace(updtuser, "'", "''") & "',mem='" & Replace(mem, "'", "''") & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
End Class
