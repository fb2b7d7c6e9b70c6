Option Strict Off
Option Explicit On 
Imports DBOP

''' <summary>
''' Each method builds one SQL string, runs it on a fresh DBOP, then calls close and Dispose.
''' Because search and Update open and close their own connection, those two calls have nothing to
''' release. If the query throws, they are skipped and no connection is left open.
''' </summary>
Public Class CargoInfoDB

    Public Function InfoView(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' selectstr must be empty or start with " and ", and orderstr is appended as is. For
        ' example, ("*", " and orderno='A1'", " order by id") returns only the live rows (isdel=0)
        ' of order A1, sorted by id.
        sqlstr = "select " & viewstr & " from  OrderCargoView where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        InfoView = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()
    End Function
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim sqlstr As String
        Dim DB As DBOP.DBOP
        ' Uses the same filter rules as InfoView, but reads the OrderCargo table instead of the
        ' view.
        sqlstr = "select " & viewstr & " from  OrderCargo where isdel=0 " & selectstr & " " & orderstr
        DB = New DBOP.DBOP
        Info = DB.search(sqlstr).Tables(0)
        DB.close()
        DB.Dispose()

    End Function
    Public Sub Insert(ByVal orderno As String, ByVal cargoname As String, ByVal package As String, ByVal pcs As String, ByVal wt As String, ByVal vol As String, ByVal length As String, ByVal width As String, ByVal height As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr, sqlstr1 As String
        sqlstr = "insert into OrderCargo (orderno ,cargoname ,package ,pcs ,wt ,vol ,length ,width ,height ,mem ,inptuser) values ('" & Replace(orderno, "'", "''") & "','" & Replace(cargoname, "'", "''") & "','" & Replace(package, "'", "''") & "','" & Replace(pcs, "'", "''") & "','" & Replace(wt, "'", "''") & "','" & Replace(vol, "'", "''") & "','" & Replace(length, "'", "''") & "','" & Replace(width, "'", "''") & "','" & Replace(height, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"
        sqlstr1 = "update orderinfo set needupload=0 where isdel=0 and orderno='" & orderno & "'"
        DB = New DBOP.DBOP
        ' The two statements run as separate executions, not one transaction: if the second fails,
        ' the cargo row is already saved. The second resets needupload to 0 on the order's live
        ' rows.
        DB.Update(sqlstr)
        DB.Update(sqlstr1)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub InsertUpload(ByVal orderno As String, ByVal cargoname As String, ByVal package As String, ByVal pcs As String, ByVal wt As String, ByVal vol As String, ByVal length As String, ByVal width As String, ByVal height As String, ByVal mem As String, ByVal inptuser As String)
        Dim DB As DBOP.DBOPUP.DBOPUP
        Dim sqlstr As String
        sqlstr = "insert into OrderCargo (orderno ,cargoname ,package ,pcs ,wt ,vol ,length ,width ,height ,mem ,inptuser) values ('" & orderno & "','" & cargoname & "','" & package & "','" & pcs & "','" & wt & "','" & vol & "','" & length & "','" & width & "','" & height & "','" & mem & "','" & inptuser & "')"

        ' Writes to the upload database chosen by DBOPUP and leaves needupload unchanged.
        DB = New DBOP.DBOPUP.DBOPUP
        DB.Update(sqlstr)
        DB.close()
        DB.Dispose()
    End Sub
    Public Sub Update(ByVal orderno As String, ByVal cargoname As String, ByVal package As String, ByVal pcs As String, ByVal wt As String, ByVal vol As String, ByVal length As String, ByVal width As String, ByVal height As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
        Dim DB As DBOP.DBOP
        Dim sqlstr, sqlstr1 As String
        ' selectstr is the whole condition after where, with no leading and, e.g. "id=5". updtdate
        ' is stamped from Now.
        sqlstr = "update OrderCargo set orderno ='" & Replace(orderno, "'", "''") & "',cargoname ='" & Replace(cargoname, "'", "''") & "',package ='" & Replace(package, "'", "''") & "',pcs ='" & Replace(pcs, "'", "''") & "',wt ='" & Replace(wt, "'", "''") & "',vol ='" & Replace(vol, "'", "''") & "',length ='" & Replace(length, "'", "''") & "',width ='" & Replace(width, "'", "''") & "',height ='" & Replace(height, "'", "''") & "',mem ='" & Replace(mem, "'", "''") & "',updtdate ='" & Now() & "',updtuser='" & Replace(updtuser, "'", "''") & "' where " & selectstr
        ' This uses the new orderno, so when an edit moves the cargo to another order, only that
        ' order's needupload is reset.
        sqlstr1 = "update orderinfo set needupload=0 where isdel=0 and orderno='" & orderno & "'"
        DB = New DBOP.DBOP
        DB.Update(sqlstr)
        DB.Update(sqlstr1)
        DB.close()
        DB.Dispose()
    End Sub
End Class
