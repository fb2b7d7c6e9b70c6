' Exports the saved order to an Excel workbook. The handler opens BookModel.xls from the startup
' folder in a hidden Excel instance, fills row 2 of its first sheet from the form's text boxes,
' and adds one row per cargo record stored under the order number. Columns A–E and I–L hold
' order-level values written once in row 2 and merged down over all cargo rows. Columns F–H carry
' each cargo's package, piece count and dimensions. The workbook is saved under the order's
' documents folder and Excel is shown, or quit if any step throws.
Imports IxteTo.FormCss
Imports IxteTo
Imports TalvaRix
Imports MelleNex
Imports KHVbLibrary

Partial Public Class FormOrderInfo
    Inherits IxteTo.FormCss

#Region "成生EXCEL"
    ''' <summary>
    ''' Runs only for a saved order. It picks one of two layouts by the number of cargo rows found:
    ''' several merged rows, or a single flat row filled entirely from the form.
    ''' </summary>
    Private Sub b_createexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_createexcel.Click
        Dim oExcel As Excel.Application = Nothing
        Try
            ' An editable order number is taken to mean the order is not yet saved, so no workbook
            ' is made and no Excel instance is started.
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Exit Sub
            End If
            oExcel = New Excel.Application
            Dim oSheet As Excel.Worksheet
            Dim oBooks As Excel.Workbook
            Dim exlSheetCur As Excel.Worksheet
            Dim strTemp As String = Application.StartupPath & "\BookModel.xls"
            Dim fs As New IxteTo.FileSrc
            ' The output name is the order number followed by 订单明细.xls, inside the folder that
            ' getDocumentsSrc returns for that order number.
            Dim strSaveSrc As String = fs.getDocumentsSrc(t_orderno.Text) & "\" & t_orderno.Text & "订单明细.xls"
            fs = Nothing
            ' With alerts off and the window hidden, SaveAs later overwrites an existing file of
            ' the same name without asking.
            oExcel.Application.DisplayAlerts = False
            oExcel.Visible = False
            oBooks = oExcel.Workbooks.Open(strTemp)
            oSheet = oBooks.Sheets(1)
            Dim cids As New TalvaRix.CargoInfoDB
            Dim dt As New DataTable
            ' Single quotes in the order number are doubled so the text stays one SQL string
            ' literal inside the filter. Rows come back ordered by id, which fixes their order in
            ' the sheet.
            dt = cids.Info("*", " and orderno='" & t_orderno.Text.Replace("'", "''") & "'", " order by id")
            If dt.Rows.Count > 0 Then  '有子订单记录
                ' The header occupies row 1 and cargo rows start at row 2. With 3 cargo records
                ' rowNum is 4, so A2:A4 and the other order-level columns are merged over rows 2–4
                ' and borders cover A1:L4.
                Dim rowNum As Integer = 1 + dt.Rows.Count  '行数
                oExcel.Range("A2:A" & CStr(rowNum)).MergeCells = True
                oExcel.Range("B2:B" & CStr(rowNum)).MergeCells = True
                oExcel.Range("C2:C" & CStr(rowNum)).MergeCells = True
                oExcel.Range("D2:D" & CStr(rowNum)).MergeCells = True
                oExcel.Range("E2:E" & CStr(rowNum)).MergeCells = True
                oExcel.Range("I2:I" & CStr(rowNum)).MergeCells = True
                oExcel.Range("J2:J" & CStr(rowNum)).MergeCells = True
                oExcel.Range("K2:K" & CStr(rowNum)).MergeCells = True
                oExcel.Range("L2:L" & CStr(rowNum)).MergeCells = True
                oExcel.Cells(2, 1).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 1).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 1).WrapText = True  '自动换行
                oExcel.Cells(2, 2).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 2).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 2).WrapText = True  '自动换行
                oExcel.Cells(2, 3).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 3).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 3).WrapText = True  '自动换行
                oExcel.Cells(2, 4).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 4).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 4).WrapText = True  '自动换行
                oExcel.Cells(2, 5).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 5).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 5).WrapText = True  '自动换行
                oExcel.Cells(2, 9).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 9).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 9).WrapText = True  '自动换行
                oExcel.Cells(2, 10).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 10).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 10).WrapText = True  '自动换行
                oExcel.Cells(2, 11).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 11).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 11).WrapText = True  '自动换行
                oExcel.Cells(2, 12).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 12).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 12).WrapText = True  '自动换行

                ' Order-level values go into row 2 only, which is the top-left cell of each merged
                ' range, so they show across the whole block.
                oExcel.Range("A1:L" & CStr(rowNum)).Borders.LineStyle = 1
                oSheet.Cells(2, 1) = StrOp.RightStr(t_consignor.Text)
                oSheet.Cells(2, 2) = t_takedate.Text & " " & t_taketime.Text
                oSheet.Cells(2, 3) = t_namea.Text & "(" & t_tela.Text & ")"
                oSheet.Cells(2, 4) = t_addra.Text
                oSheet.Cells(2, 5) = t_cargoname.Text


                Dim dr As DataRow
                ' Record i lands on sheet row 2 + i, so record 0 fills row 2 and the last fills
                ' rowNum.
                For i As Integer = 0 To dt.Rows.Count - 1
                    dr = dt.Rows(i)
                    oExcel.Cells(2 + i, 6).HorizontalAlignment = 2  '居中
                    oExcel.Cells(2 + i, 6).VerticalAlignment = 1 '靠上
                    oExcel.Cells(2 + i, 6).WrapText = True  '自动换行
                    oExcel.Cells(2 + i, 7).HorizontalAlignment = 2  '居中
                    oExcel.Cells(2 + i, 7).VerticalAlignment = 1 '靠上
                    oExcel.Cells(2 + i, 7).WrapText = True  '自动换行
                    oExcel.Cells(2 + i, 8).HorizontalAlignment = 2  '居中
                    oExcel.Cells(2 + i, 8).VerticalAlignment = 1 '靠上
                    oExcel.Cells(2 + i, 8).WrapText = True  '自动换行
                    oSheet.Cells(2 + i, 6) = dr("package")
                    oSheet.Cells(2 + i, 7) = dr("pcs")
                    ' Dimensions are joined with asterisks, so length 10, width 20 and height 30
                    ' give 10*20*30.
                    oSheet.Cells(2 + i, 8) = dr("length") & "*" & dr("width") & "*" & dr("height")
                    dr = Nothing
                    oSheet.Cells(2, 9) = t_addra.Text
                Next
                oSheet.Cells(2, 9) = t_vol.Text  '体积

                oSheet.Cells(2, 10) = t_senddate.Text & " " & t_sendtime.Text
                oSheet.Cells(2, 11) = t_nameb.Text & "(" & t_telb.Text & ")"
                oSheet.Cells(2, 12) = t_addrb.Text
            End If
            ' With no cargo records nothing is merged. Package and piece count come from the form
            ' itself, and the dimensions cell is left empty.
            If dt.Rows.Count = 0 Then  '无子订单记录
                oExcel.Cells(2, 1).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 1).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 1).WrapText = True  '自动换行
                oExcel.Cells(2, 2).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 2).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 2).WrapText = True  '自动换行
                oExcel.Cells(2, 3).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 3).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 3).WrapText = True  '自动换行
                oExcel.Cells(2, 4).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 4).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 4).WrapText = True  '自动换行
                oExcel.Cells(2, 5).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 5).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 5).WrapText = True  '自动换行
                oExcel.Cells(2, 6).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 6).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 6).WrapText = True  '自动换行
                oExcel.Cells(2, 7).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 7).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 7).WrapText = True  '自动换行
                oExcel.Cells(2, 8).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 8).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 8).WrapText = True  '自动换行
                oExcel.Cells(2, 9).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 9).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 9).WrapText = True  '自动换行
                oExcel.Cells(2, 10).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 10).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 10).WrapText = True  '自动换行
                oExcel.Cells(2, 11).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 11).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 11).WrapText = True  '自动换行
                oExcel.Cells(2, 12).HorizontalAlignment = 2  '居中
                oExcel.Cells(2, 12).VerticalAlignment = 1 '靠上
                oExcel.Cells(2, 12).WrapText = True  '自动换行
                ' Borders cover only the header row and the single data row.
                oExcel.Range("A1:L2").Borders.LineStyle = 1
                oSheet.Cells(2, 1) = StrOp.RightStr(t_consignor.Text)
                oSheet.Cells(2, 2) = t_takedate.Text & " " & t_taketime.Text
                oSheet.Cells(2, 3) = t_namea.Text & "(" & t_tela.Text & ")"
                oSheet.Cells(2, 4) = t_addra.Text
                oSheet.Cells(2, 5) = t_cargoname.Text
                oSheet.Cells(2, 6) = t_package.Text
                oSheet.Cells(2, 7) = t_pcs.Text
                oSheet.Cells(2, 8) = ""
                oSheet.Cells(2, 9) = t_vol.Text
                oSheet.Cells(2, 10) = t_senddate.Text & " " & t_sendtime.Text
                oSheet.Cells(2, 11) = t_nameb.Text & "(" & t_telb.Text & ")"
                oSheet.Cells(2, 12) = t_addrb.Text
            End If
            cids = Nothing
            ' Saving happens before Excel is made visible, so the user sees the workbook already
            ' stored under its final path. Excel is left running afterwards for the user to close.
            oBooks.SaveAs(strSaveSrc) '文件另存到制定文件夹
            oExcel.Visible = True
        Catch ex As Exception
            ' Err.Description carries the message of the exception caught here.
            MsgBox("订单生成错误：" & Err.Description)
            ' Quitting the instance keeps a hidden Excel process from staying alive after a failed
            ' export. The check is needed because the failure may occur before Excel was created.
            If Not oExcel Is Nothing Then oExcel.Quit()
        End Try

    End Sub
#End Region
End Class
