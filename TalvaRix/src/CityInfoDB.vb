Imports DBOP

''' <summary>
''' Reads and writes city records. Each method opens its own DBOP connection, runs one SQL
''' statement, then closes and disposes it, so no connection is shared between calls.
''' </summary>
Public Class CityInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr comes straight after "isdel=0 ", so it must be empty or start with "and". For
        ' example, "*", "and type=1" and "order by cityname" give select * from  City_Info where
        ' isdel=0 and type=1 order by cityname.
        sqlstr = "select " & viewstr & " from  City_Info where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function

    Public Sub Insert(ByVal cityname As String, ByVal mnemonic As String, ByVal type As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' type goes in without quotes, so it must be numeric text. The other values have their
        ' apostrophes doubled so they stay inside their string literals.
        sqlstr = "insert into CityInfo (cityname ,type ,inptuser ,mnemonic ) values ('" & Replace(cityname, "'", "''") & "'," & type & ",'" & Replace(inptuser, "'", "''") & "','" & Replace(mnemonic, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal cityname As String, ByVal mnemonic As String, ByVal type As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' selectstr is the whole WHERE condition with no leading "and", such as "id=5". updtdate
        ' is set to Now() as text.
        sqlstr = "update CityInfo set cityName ='" & cityname & "',type =" & type & ",updtdate ='" & Now() & "',updtuser ='" & updtuser & "', mnemonic ='" & mnemonic & "'  where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
End Class
