Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes MotoInfo rows. Each method builds one SQL statement and runs it on its own DBOP
''' connection, which is closed and disposed before returning.
''' </summary>
Public Class MotoInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' Soft-deleted rows (isdel other than 0) are excluded. selectstr adds "and ..." clauses,
        ' and orderstr adds the ordering.
        sqlstr = "select " & viewstr & " from  MotoInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal motoname As String, ByVal motono As String, ByVal mototype As String, ByVal driver As String, ByVal loadvol As String, ByVal loadwt As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' All eight values, loadvol and loadwt included, are quoted strings with apostrophes
        ' doubled, in the same order as the column list.
        sqlstr = "insert into MotoInfo (motoname ,motono ,mototype ,driver ,loadvol ,loadwt ,mem ,inptuser) values ('" & Replace(motoname, "'", "''") & "','" & Replace(motono, "'", "''") & "','" & Replace(mototype, "'", "''") & "','" & Replace(driver, "'", "''") & "','" & Replace(loadvol, "'", "''") & "','" & Replace(loadwt, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal motoname As String, ByVal motono As String, ByVal mototype As String, ByVal driver As String, ByVal loadvol As String, ByVal loadwt As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Overwrites all descriptive columns on the rows matched by selectstr (for example "id=9")
        ' and stamps updtdate and updtuser. inptuser is kept as originally written.
        sqlstr = "update MotoInfo set motoname ='" & Replace(motoname, "'", "''") & "',motono ='" & Replace(motono, "'", "''") & "',mototype ='" & Replace(mototype, "'", "''") & "',driver ='" & Replace(driver, "'", "''") & "',loadvol ='" & Replace(loadvol, "'", "''") & "',loadwt ='" & Replace(loadwt, "'", "''") & "',mem ='" & Replace(mem, "'", "''") & "',updtdate ='" & Now() & "',updtuser='" & Replace(updtuser, "'", "''") & "' where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub

End Class
