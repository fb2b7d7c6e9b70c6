''' <summary>
''' For each row selected in the grid, reads the order number from grid column index 1 and copies
''' that order's header, cargo lines and trace entries into new records through the InsertUpload
''' methods of the TalvaRix classes. Before each copy, the matching rows in orderinfo, ordercargo
''' and ordertrace get isdel=1 through upDb. After the copies, needupload=1 is set on orderinfo
''' through dbop1. Once every selected order is done, the form reports success and closes itself.
''' Any exception stops the loop, and orders already handled stay changed.
''' </summary>
Public Class FormDoingUpload : Inherits IxteTo.FormCss

    ''' <summary>
    ''' The grid must be assigned before OK is clicked; b_ok_Click reads the selection and column
    ''' index 1 from it without a null check.
    ''' </summary>
    Friend GVUp As DevExpress.XtraGrid.Views.Grid.GridView


    ''' <summary>
    ''' Cancel path: the form is closed and disposed without touching the database.
    ''' </summary>
    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' There are two separate DBOP objects. upDb does the isdel marks and dbop1 sets needupload, so
    ''' each statement goes through whichever connection its object uses.
    ''' </summary>
    Dim upDb As New DBOP.DBOPUP.DBOPUP
    Dim dbop1 As New DBOP.DBOP

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal. For example,
    ''' AB'1 becomes AB''1. Convert.ToString turns Nothing or DBNull into an empty string, so the
    ''' result is never Nothing.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        Try
            Dim orderdt As New System.Data.DataTable
            Dim cargodt As New System.Data.DataTable
            Dim tracedt As New System.Data.DataTable
            Dim insdt As New System.Data.DataTable
            Dim seldt As New System.Data.DataTable
            Dim infodb As New TalvaRix.OrderInfoDB
            Dim carodb As New TalvaRix.CargoInfoDB
            Dim tracedb As New TalvaRix.OrderTraceDB

            Dim i, k, l As Integer
            ' With no rows selected, k is -1, so the loop body never runs, yet the success message
            ' still appears and the form still closes.
            k = GVUp.SelectedRowsCount - 1
            For i = 0 To k
                ' Only the first returned row is used below. If no order matches, Rows(0) throws,
                ' and the Catch shows the error after earlier orders have already been processed.
                orderdt = infodb.Info("*", " and orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'", "")
                ' Only the listed text columns are null-replaced. Columns such as des, dep, pcs,
                ' price and wt reach InsertUpload unchanged, even if they hold DBNull.
                With orderdt.Rows(0)
                    If IsDBNull(.Item("custno")) Then .Item("custno") = ""
                    If IsDBNull(.Item("transporttype")) Then .Item("transporttype") = ""
                    If IsDBNull(.Item("cargotype")) Then .Item("cargotype") = ""
                    If IsDBNull(.Item("cargoname")) Then .Item("cargoname") = ""
                    If IsDBNull(.Item("package")) Then .Item("package") = ""
                    If IsDBNull(.Item("pricetype")) Then .Item("pricetype") = ""
                    If IsDBNull(.Item("optype")) Then .Item("optype") = ""
                    If IsDBNull(.Item("paytype")) Then .Item("paytype") = ""
                    If IsDBNull(.Item("agentno")) Then .Item("agentno") = ""
                    If IsDBNull(.Item("agentname")) Then .Item("agentname") = ""
                    If IsDBNull(.Item("csno")) Then .Item("csno") = ""
                    If IsDBNull(.Item("csname")) Then .Item("csname") = ""
                    If IsDBNull(.Item("consignortel")) Then .Item("consignortel") = ""
                    If IsDBNull(.Item("consignoraddr")) Then .Item("consignoraddr") = ""
                    If IsDBNull(.Item("consignorman")) Then .Item("consignorman") = ""
                    If IsDBNull(.Item("consigneetel")) Then .Item("consigneetel") = ""
                    If IsDBNull(.Item("consigneeaddr")) Then .Item("consigneeaddr") = ""
                    If IsDBNull(.Item("consigneeman")) Then .Item("consigneeman") = ""
                    If IsDBNull(.Item("mem")) Then .Item("mem") = ""
                    If IsDBNull(.Item("motono")) Then .Item("motono") = ""
                    If IsDBNull(.Item("drivername")) Then .Item("drivername") = ""
                    If IsDBNull(.Item("partyname")) Then .Item("partyname") = ""
                    If IsDBNull(.Item("drivertel")) Then .Item("drivertel") = ""
                    If IsDBNull(.Item("signname")) Then .Item("signname") = ""
                    If IsDBNull(.Item("signmem")) Then .Item("signmem") = ""
                    ' The two time columns get the date text "1900-1-1" instead of an empty
                    ' string.
                    If IsDBNull(.Item("motogotime")) Then .Item("motogotime") = "1900-1-1"
                    If IsDBNull(.Item("signtime")) Then .Item("signtime") = "1900-1-1"
                    ' The orderinfo row is marked deleted before its copy is inserted. Both calls
                    ' use the same order number taken from the grid.
                    upDb.Update("update orderinfo set isdel=1 where orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'")
                    infodb.InsertUpload(.Item("orderno"), .Item("custno"), .Item("transporttype"), .Item("des"), .Item("dep"), .Item("mlg"), .Item("taketime"), .Item("sendtime"), .Item("cargotype"), .Item("cargoname"), .Item("package"), .Item("pcs"), .Item("vol"), .Item("wt"), .Item("calcvol"), .Item("calcwt"), .Item("pricetype"), .Item("price"), .Item("optype"), .Item("paytype"), .Item("sales"), .Item("agentno"), .Item("agentname"), .Item("consignorno"), .Item("consignorname"), .Item("consignortel"), .Item("consignoraddr"), .Item("consignorman"), .Item("consigneeno"), .Item("consigneename"), .Item("consigneetel"), .Item("consigneeaddr"), .Item("consigneeman"), .Item("mem"), .Item("inptuser"), .Item("motono"), .Item("drivername"), .Item("partyname"), .Item("drivertel"), .Item("motogotime"), .Item("signtime"), .Item("signname"), .Item("signmem"), .Item("orderstate"), .Item("csno"), .Item("csname"))
                End With
                ' The cargo rows are marked first and then read back with the same orderno filter.
                ' Each row read is passed to InsertUpload.
                upDb.Update("update ordercargo set isdel=1 where orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'")
                cargodt = carodb.Info("*", " and orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'", "")
                If cargodt.Rows.Count > 0 Then
                    For l = 0 To cargodt.Rows.Count - 1
                        With cargodt.Rows(l)
                            If IsDBNull(.Item("cargoname")) Then .Item("cargoname") = ""
                            If IsDBNull(.Item("package")) Then .Item("package") = ""
                            If IsDBNull(.Item("mem")) Then .Item("mem") = ""
                            ' Only cargoname, package and mem are null-replaced. The numeric and
                            ' size columns are passed as read.
                            carodb.InsertUpload(.Item("orderno"), .Item("cargoname"), .Item("package"), .Item("pcs"), .Item("wt"), .Item("vol"), .Item("length"), .Item("width"), .Item("height"), .Item("mem"), .Item("inptuser"))
                        End With
                    Next
                End If
                ' The trace entries follow the same steps as cargo: mark, read, then re-insert
                ' each row with a null mem turned into an empty string.
                upDb.Update("update ordertrace set isdel=1 where orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'")
                tracedt = tracedb.Info("*", " and orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'", "")
                If tracedt.Rows.Count > 0 Then
                    For l = 0 To tracedt.Rows.Count - 1
                        With tracedt.Rows(l)
                            If IsDBNull(.Item("mem")) Then .Item("mem") = ""
                            tracedb.InsertUpload(.Item("orderno"), .Item("tracestate"), .Item("tracedes"), .Item("tracedate"), .Item("mem"), .Item("inptuser"))
                        End With
                    Next
                End If

                ' This runs through dbop1, not upDb, and only after the header, cargo and trace
                ' steps for this order have finished without an exception.
                dbop1.Update("update orderinfo set needupload=1 where orderno='" & SqlText(GVUp.GetRowCellValue(GVUp.GetSelectedRows()(i), GVUp.Columns(1))) & "'")

            Next

            ' Reached only if every selected order finished. The message reads "upload succeeded".
            MsgBox("上传成功！")
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            ' Shows the error text and leaves the form open. Nothing done for earlier orders is
            ' undone here.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
