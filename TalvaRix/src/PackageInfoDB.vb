Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Reads and writes PackageInfo rows through a DBOP connection opened and released inside each
''' method.
''' </summary>
Public Class PackageInfoDB

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr must be empty or start with "and", since it follows "isdel=0 ".
        sqlstr = "select " & viewstr & " from  PackageInfo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function
    Public Sub Insert(ByVal package As String, ByVal length As String, ByVal width As String, ByVal height As String, ByVal vol As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' vol is stored as given and is not computed here from length, width and height. A caller
        ' changing one dimension must also supply the matching vol.
        sqlstr = "insert into PackageInfo (package ,length ,width ,height,vol,inptuser,mem ) values ('" & Replace(package, "'", "''") & "','" & Replace(length, "'", "''") & "','" & Replace(width, "'", "''") & "','" & Replace(height, "'", "''") & "','" & Replace(vol, "'", "''") & "','" & Replace(inptuser, "'", "''") & "','" & Replace(mem, "'", "''") & "')"

        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal package As String, ByVal length As String, ByVal width As String, ByVal height As String, ByVal vol As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr As String
        ' Overwrites package, the three dimensions, vol and mem on the rows matched by selectstr,
        ' and stamps updtdate from Now().
        sqlstr = "update PackageInfo set package ='" & package & "',length ='" & length & "',width ='" & width & "',height ='" & height & "',vol ='" & vol & "',updtdate ='" & Now() & "',updtuser ='" & updtuser & "',mem='" & mem & "'  where " & selectstr
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
End Class
