Imports NPOI.SS.UserModel
Imports ZalraLio

' O15 打印Excel, R2 对帐单, O18 导入Excel: the workbooks written are read back with NPOI.
<Collection("ui")>
Public Class ExcelTests
    ''' <summary>
    ''' UserName is taken from the admin row's cname, so the statement's maker line is expected to
    ''' show that user.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        IxteTo.PublicInfo.UserInfo.UserName = CStr(IxteTo.PublicInfo.UserInfo.UserDT.Rows(0)("cname"))
    End Sub

    ' An order and its cargo lines (package, pcs, l, w, h) through the program's order classes, as a save leaves it.
    Private Shared Function MakeOrder(ByVal no As String, ByVal consignor As String, ByVal pcs As String, ByVal vol As String, ByVal wt As String, ByVal ParamArray cargo As String()()) As String
        ' vol and wt fill two pairs of slots; each cargo array is read as package, pieces, length,
        ' width and height, in that order.
        Dim oi As New TalvaRix.OrderInfoDB
        oi.Insert(no, "C-" & no, "", "上海", "北京", "0", "2026-03-02 08:30:00", "2026-03-05 17:00:00", "普通", "电视机", "木箱", pcs, vol, wt, vol, wt, "", "100", "整车", "现付", "", "", "", "", consignor, "021-111", "上海路1号", "张三", "", "乙公司", "010-222", "北京路2号", "李四", "", "系统管理员", "", "", "", "", "", "", "", "")
        Dim ci As New TalvaRix.CargoInfoDB
        For Each c As String() In cargo
            ci.Insert(no, "电视机", c(0), c(1), "1", "1", c(2), c(3), c(4), "", "系统管理员")
        Next
        Dim fs As New IxteTo.FileSrc
        ' Any documents folder left by an earlier run is removed before setDocuments, so a file
        ' read later must have been written by this test.
        If IO.Directory.Exists(fs.getDocumentsSrc(no)) Then IO.Directory.Delete(fs.getDocumentsSrc(no), True)
        fs.setDocuments(no)
        Return TestDb.Query("select id from OrderInfo where orderno='" & no & "'").Rows(0)(0).ToString()
    End Function

    Private Shared Function ReadSheet(ByVal path As String, Optional ByVal index As Integer = 0) As ISheet
        ' The workbook is loaded in full when it is created, so the sheet can still be read after
        ' the stream is closed.
        Using s As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            Return WorkbookFactory.Create(s).GetSheetAt(index)
        End Using
    End Function

    ' Cell text, 1-based as the code writes it.
    Private Shared Function Cell(ByVal sh As ISheet, ByVal r As Integer, ByVal c As Integer) As String
        ' Converts to NPOI's 0-based indexes: Cell(sh, 2, 1) reads cell A2; a missing row or cell
        ' gives an empty string, so asserts can expect blanks.
        Dim row As IRow = sh.GetRow(r - 1)
        If row Is Nothing OrElse row.GetCell(c - 1) Is Nothing Then Return ""
        Return row.GetCell(c - 1).ToString()
    End Function

    ' A workbook laid out as FormLoadExcel reads it: Sheet1 orders (23 columns), Sheet2 cargo (9 columns), row 1 headers.
    Private Shared Function MakeWorkbook(ByVal sheets As String()()) As String
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
        For s As Integer = 0 To sheets.Length - 1
            Dim sh As ISheet = wb.CreateSheet("Sheet" & (s + 1))
            ' Row 1 gets only its first header cell; data rows start at row 2.
            sh.CreateRow(0).CreateCell(0).SetCellValue("订单编号")
            For r As Integer = 0 To sheets(s).Length - 1
                ' Each data row is one semicolon-separated string: text that parses as a number
                ' becomes a numeric cell, so 10 and 2.5 are stored as numbers, while empty fields
                ' create no cell at all.
                Dim vals As String() = sheets(s)(r).Split(";"c)
                Dim row As IRow = sh.CreateRow(r + 1)
                For c As Integer = 0 To vals.Length - 1
                    Dim d As Double
                    If vals(c) = "" Then Continue For
                    If Double.TryParse(vals(c), d) Then row.CreateCell(c).SetCellValue(d) Else row.CreateCell(c).SetCellValue(vals(c))
                Next
            Next
        Next
        ' Every call writes the same orders.xls and FileMode.Create truncates it, so a later call
        ' replaces the earlier workbook.
        Dim path As String = IO.Path.Combine(TestDb.Folder, "orders.xls")
        Using f As New IO.FileStream(path, IO.FileMode.Create)
            wb.Write(f)
        End Using
        Return path
    End Function

    <Fact>
    Public Sub OrderSheetHoldsTheOrderAndItsCargoLines()
        Dim id As String = MakeOrder("XL15", "甲公司", "10", "2.5", "300", {"木箱", "6", "100", "80", "60"}, {"纸箱", "4", "90", "70", "50"})
        Dim f As New FormOrderInfo
        f.l_id.Text = id
        f.Show()
        f.b_createexcel.PerformClick()
        Dim sh As ISheet = ReadSheet(IO.Path.Combine(Application.StartupPath, "Documents", "XL15", "XL15订单明细.xls"))
        Assert.Equal({"甲公司", "张三(021-111)", "上海路1号", "电视机", "2.5", "李四(010-222)", "北京路2号"}, {Cell(sh, 2, 1), Cell(sh, 2, 3), Cell(sh, 2, 4), Cell(sh, 2, 5), Cell(sh, 2, 9), Cell(sh, 2, 11), Cell(sh, 2, 12)})
        ' Each cargo line fills its own row, and length, width and height are joined with
        ' asterisks, so 100, 80 and 60 give 100*80*60.
        Assert.Equal({"木箱", "6", "100*80*60", "纸箱", "4", "90*70*50"}, {Cell(sh, 2, 6), Cell(sh, 2, 7), Cell(sh, 2, 8), Cell(sh, 3, 6), Cell(sh, 3, 7), Cell(sh, 3, 8)})
        ' the order columns span both cargo rows
        Assert.Equal(9, sh.NumMergedRegions)
        Assert.Equal("A2:A3", sh.GetMergedRegion(0).FormatAsString())
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    ' Without cargo lines row 2 takes package and pieces from the order; an unsaved order writes nothing.
    <Fact>
    Public Sub OrderSheetWithoutCargoAndUnsavedOrder()
        Dim f As New FormOrderInfo
        f.l_id.Text = MakeOrder("XL15B", "丙公司", "7", "1.2", "80")
        f.Show()
        f.b_createexcel.PerformClick()
        Dim sh As ISheet = ReadSheet(IO.Path.Combine(Application.StartupPath, "Documents", "XL15B", "XL15B订单明细.xls"))
        ' Without cargo lines, F2 and G2 take the order's package and pieces, and H2 has no
        ' dimensions.
        Assert.Equal({"丙公司", "木箱", "7", "", "1.2"}, {Cell(sh, 2, 1), Cell(sh, 2, 6), Cell(sh, 2, 7), Cell(sh, 2, 8), Cell(sh, 2, 9)})
        Assert.Equal(0, sh.NumMergedRegions)
        f.Close()
        ' A new FormOrderInfo has no l_id, so it counts as unsaved: the test expects the save
        ' prompt and no workbook.
        Dim n As New FormOrderInfo
        n.Show()
        n.b_createexcel.PerformClick()
        Assert.Equal({"请先保存订单！"}, Dialogs.Messages.ToArray())
        Assert.False(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Documents", n.t_orderno.Text, n.t_orderno.Text & "订单明细.xls")))
        n.Close()
    End Sub

    <Fact>
    Public Sub StatementListsTheSelectedOrdersWithTotals()
        MakeOrder("XL21", "甲公司", "10", "2.5", "300")
        MakeOrder("XL22", "丙公司", "5", "1.2", "80")
        MakeOrder("XL23", "戊公司", "3", "0.5", "20")
        Dim path As String = IO.Path.Combine(Application.StartupPath, "DZList1.xls")
        IO.File.Delete(path)
        Dim f As New FormOrderAnalyze
        f.Show()
        f.b_search.PerformClick()
        ' nothing selected: nothing is written
        f.GV.ClearSelection()
        f.b_print.PerformClick()
        Assert.False(IO.File.Exists(path))
        ' rows in id order descending: XL23, XL22, XL21
        f.GV.SelectRow(0)
        f.GV.SelectRow(2)
        f.b_print.PerformClick()
        Dim sh As ISheet = ReadSheet(path)
        Assert.Equal({"1", "上海", "北京", "3", "0.5", "20", "戊公司", "乙公司"}, {Cell(sh, 2, 1), Cell(sh, 2, 2), Cell(sh, 2, 3), Cell(sh, 2, 4), Cell(sh, 2, 5), Cell(sh, 2, 6), Cell(sh, 2, 8), Cell(sh, 2, 9)})
        Assert.Equal({"2", "10", "甲公司"}, {Cell(sh, 3, 1), Cell(sh, 3, 4), Cell(sh, 3, 8)})
        ' Totals cover the two selected orders only: pieces 3 + 10 = 13, volume 0.5 + 2.5 = 3,
        ' weight 20 + 300 = 320, and 200 is the two orders' 100 arguments added together.
        Assert.Equal("总票数：2票     总运费：200 元   总件数：13件   总体积：3立方米   总重量：320公斤", Cell(sh, 4, 1))
        Assert.StartsWith("制单人：系统管理员    制单日期：", Cell(sh, 5, 1))
        Assert.Equal("", Cell(sh, 6, 1))
        Assert.Empty(Dialogs.Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportPreviewsAndWritesOrdersWithTheirCargo()
        ' Sheet1 holds three orders: a full one, one with no order number, and one filled only up
        ' to package; Sheet2 holds two lines for XL18, a line with no number, and one for XL18C.
        Dim file As String = MakeWorkbook({
            New String() {"XL18;C-1;上海;北京;2026-03-02 08:30;2026-03-05 17:00;普通;电视机;木箱;10;2.5;300;整车;现付;甲公司;021-111;张三;上海路1号;乙公司;010-222;李四;北京路2号;第一单",
                          ";C-2;杭州;南京;;;;茶叶;袋;;;;;;戊公司;0571-5;孙七;杭州路5号;己公司;025-6;周八;南京路6号;",
                          "XL18C;C-3;广州;深圳;;;;玻璃器皿;箱"},
            New String() {"XL18;木箱;6;100;80;60;1.5;180;上层", "XL18;木箱;4;90;70;50;1;120;", ";袋;2;30;20;10;0.1;5;", "XL18C;箱;3;40;30;20;0.2;9;"}})
        Dim f As New FormLoadExcel
        f.Show()
        f.t_file.Text = file
        f.b_Preview.PerformClick()
        ' The summary text is built from its display format and value; 3 means all three orders,
        ' including the one without a number, were previewed.
        Assert.Equal("总数=3", String.Format(f.GV.Columns(0).SummaryItem.DisplayFormat, f.GV.Columns(0).SummaryItem.SummaryValue))
        Assert.Equal("杭州", f.GV.GetRowCellValue(1, "des"))
        ' 再预览一次: 上次的 Excel 已退出, 这次用新的
        f.b_Preview.PerformClick()
        Assert.Empty(Dialogs.Messages)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.b_loading.PerformClick()
        Assert.Equal({"确认要导入数据吗？", "文件导入成功！"}, Dialogs.Messages.ToArray())
        Dim o As DataTable = TestDb.Query("select orderno, custno, des, pcs, wt, consignorname, consignorman, consigneeaddr, inptuser, taketime from OrderInfo order by id")
        ' Take(9) leaves out taketime, whose text form depends on culture; the next line compares
        ' it as a date instead.
        Assert.Equal("XL18 C-1 上海 10 300 甲公司 张三 北京路2号 系统管理员", String.Join(" ", o.Rows(0).ItemArray.Take(9)))
        Assert.Equal(#3/2/2026 8:30:00 AM#, CDate(o.Rows(0)("taketime")))
        ' an empty number takes the next order code; empty pieces become 1
        Assert.Equal({"DD1", "1"}, {CStr(o.Rows(1)("orderno")), CStr(o.Rows(1)("pcs"))})
        ' a cargo line without a number goes with the cargo line before it; each line takes its own order's 品名
        Dim c As DataTable = TestDb.Query("select orderno, package, pcs, length, mem, cargoname from OrderCargo order by id")
        ' The unnumbered cargo line comes after XL18's lines, so it is stored under XL18; the
        ' generated order gets no cargo, and mem left empty in the sheet is expected back as 0.
        Assert.Equal("XL18 木箱 6 100 上层 电视机|XL18 木箱 4 90 0 电视机|XL18 袋 2 30 0 电视机|XL18C 箱 3 40 0 玻璃器皿", String.Join("|", c.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
        Assert.True(IO.Directory.Exists(New IxteTo.FileSrc().getDocumentsSrc("DD1")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportRefusesNoPreviewWrongFilesAndKnownNumbers()
        Dim f As New FormLoadExcel
        f.Show()
        f.b_loading.PerformClick()
        f.t_file.Text = IO.Path.Combine(TestDb.Folder, "orders.csv")
        f.b_Preview.PerformClick()
        ' A workbook with only Sheet1 has no cargo sheet, so the preview fails and the grid stays
        ' empty.
        Dim oneSheet As String = MakeWorkbook({New String() {"XL18;C-1"}})
        f.t_file.Text = oneSheet
        f.b_Preview.PerformClick()
        Assert.Equal(0, f.GV.RowCount)
        ' XL18 now exists, and MakeWorkbook overwrites orders.xls with a workbook whose second
        ' order reuses that number.
        MakeOrder("XL18", "甲公司", "1", "1", "1")
        f.t_file.Text = MakeWorkbook({New String() {"XL19;C-1", "XL18;C-2"}, New String() {}})
        f.b_Preview.PerformClick()
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.b_loading.PerformClick()
        ' The fourth message is the import confirmation answered by the queued Yes; its text is
        ' not checked here.
        Assert.Equal(5, Dialogs.Messages.Count)
        Assert.Equal({"无可导入数据,请选择文件并预览!", "非有效文件！"}, Dialogs.Messages.GetRange(0, 2).ToArray())
        Assert.StartsWith("文件预览失败：", Dialogs.Messages(2))
        Assert.Equal("订单编号XL18已存在，导入数据失败！", Dialogs.Messages(4))
        ' Only the order from MakeOrder exists, so XL19, listed before the duplicate, was not
        ' written either.
        Assert.Equal("1", TestDb.Query("select count(*) from OrderInfo").Rows(0)(0).ToString())
        f.Close()
    End Sub
End Class
