Imports System.Reflection
Imports ZalraLio

' 结算中心 (A1-A11) 与 财务统计 (R5): 订单由 OrderInfoDB 建, 费用由 feetypeBF/frmAddFee 录入
<Collection("ui")>
Public Class AccountTests
    Implements IDisposable

    ''' <summary>
    ''' Every timer made by WhenShown is kept here so Dispose can stop one whose form never
    ''' appeared; left running, it would keep polling and could act on a form opened by a later
    ''' test.
    ''' </summary>
    Private Timers As New List(Of Timer)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh database, fresh dialog
    ''' capture and the admin user; LoginAs must follow TestDb.Fresh because it reads the userinfo
    ''' row from that database.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        LoginAs("admin")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t As Timer In Timers
            t.Stop()
        Next
        ' OpenForms is copied first because each Close removes the form from
        ' Application.OpenForms, which would disturb a For Each running over that collection.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Close()
        Next
    End Sub

    ' 如登录一样设好当前用户
    Private Sub LoginAs(ByVal code As String)
        ' Rows(0) fails if no userinfo row has this code, so a test that logs in as another user
        ' inserts that row first, as A1_FeeSearchRightGivesSearchOnlyUnbilled does for clerk.
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='" & code & "'")
        IxteTo.PublicInfo.UserInfo.UserCode = code
        IxteTo.PublicInfo.UserInfo.UserName = CStr(IxteTo.PublicInfo.UserInfo.UserDT.Rows(0)("cname"))
    End Sub

    Private Sub Order(ByVal no As String)
        ' Only the order number, the two timestamps and the input person "admin" are filled, since
        ' the fee tests need nothing else from the order; order X9, used in
        ' A1_ViewOrderOpensItOrSaysItIsGone, is never created, so that fee has no order.
        Dim t As String = Now.ToString()
        Dim o As New TalvaRix.OrderInfoDB
        o.Insert(no, "", "", "", "", "0", t, t, "", "", "", "0", "0", "0", "0", "0", "", "0", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "admin", "", "", "", "", "", "", "", "")
    End Sub

    ' 一条费用 (收付 "1/应收" 或 "0/应付"), 返回它的 id
    Private Function Fee(ByVal orderNo As String, ByVal feeType As String, ByVal amount As String, ByVal dir As String, Optional ByVal customer As String = "KH1/华东公司") As Integer
        ' Fee type and customer go in as "code/name" pairs; A2 shows how the direction is stored:
        ' a 0/应付 amount lands in credit with debit 0, a 1/应收 amount in debit with credit 0.
        Dim bf As New MelleNex.feetypeBF
        bf.addFee("", orderNo, "", feeType, customer, amount, dir, "m")
        ' max(id) is the row just added because each test starts from a fresh database and adds
        ' fees one at a time; the id is what Pick, Acc and the asserts key on.
        Return CInt(TestDb.Query("select max(id) from accounts").Rows(0)(0))
    End Function

    Private Function Main() As frmAccountMain
        Dim f As New frmAccountMain
        ' Show plus one DoEvents pass lets the form handle its pending messages before b_search is
        ' clicked, so GV already holds the search result when Main returns.
        f.Show()
        Application.DoEvents()
        f.b_search.PerformClick()
        Return f
    End Function

    ' 重新查询, 再选中这些 id 的行 (焦点在第一个)
    Private Sub Pick(ByVal f As frmAccountMain, ByVal ParamArray ids() As Integer)
        ' Searching again first makes the grid reflect database changes made since the last
        ' search, so row handles found below belong to the current result.
        f.b_search.PerformClick()
        Dim first As Boolean = True
        For h As Integer = 0 To f.GV.RowCount - 1
            If Array.IndexOf(ids, CInt(f.GV.GetRowCellValue(h, "id"))) >= 0 Then
                ' In a single-line If, everything after Then, including the part after the colon,
                ' runs only for the first match. That row gets the focus and the old selection is
                ' cleared once; e.g. Pick(f, a, b) with a at handle 0 and b at 1 focuses 0 and
                ' selects 0 and 1. If no id matches, focus and selection stay as the search left
                ' them.
                If first Then f.GV.FocusedRowHandle = h : f.GV.ClearSelection()
                first = False
                f.GV.SelectRow(h)
            End If
        Next
    End Sub

    ''' <summary>
    ''' col is pasted into the SQL, so it may be an expression; tests pass e.g. "checkflag||'
    ''' '||checkno" to read several columns as one string. Rows(0) requires the id to exist.
    ''' </summary>
    Private Function Acc(ByVal id As Integer, ByVal col As String) As String
        Return CStr(TestDb.Query("select " & col & " from accounts where id=" & id).Rows(0)(0))
    End Function

    ' 窗体 T 出现时执行 act 再关掉它 (打开者在 ShowDialog 里等)
    Private Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        ' A WinForms Timer ticks on the UI thread, and the modal loop of the opener's ShowDialog
        ' keeps pumping messages, so Tick runs while the dialog is open; WhenShown must therefore
        ' be called before the click that opens the form.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                    ' Visible skips a form of type T that exists but is not shown
                                    ' yet; only the first matching form is handled, then the
                                    ' handler returns.
                                    If TypeOf f Is T AndAlso f.Visible Then
                                        ' The timer stops before act runs, so a tick during act
                                        ' (for instance while act holds a nested dialog open, as
                                        ' A2 does) cannot start act a second time.
                                        tm.Stop()
                                        Try
                                            act(CType(f, T))
                                        Finally
                                            ' Closing in Finally ends the opener's ShowDialog even
                                            ' when act throws, so the test fails instead of
                                            ' hanging.
                                            f.Close()
                                        End Try
                                        Return
                                    End If
                                Next
                            End Sub
        Timers.Add(tm)
        tm.Start()
    End Sub

    Private Sub Press(ByVal editor As DevExpress.XtraEditors.ButtonEdit)
        ' PressButton is not public, so it is found and called by reflection with the single
        ' argument 0; A2 uses this on t_feeTypeNo to open FormFeeTypeList.
        editor.GetType().GetMethod("PressButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(editor, New Object() {0})
    End Sub

    ' 行的字色, 由网格格式化时的 RowCellStyle 给出
    Private Function RowColour(ByVal f As frmAccountMain, ByVal id As Integer) As Drawing.Color
        ' Assumes f.Grid holds one DataGridView and that GV row handle h is the same index in that
        ' grid's Rows.
        Dim g As DataGridView = f.Grid.Controls.OfType(Of DataGridView)().First()
        Dim c As Drawing.Color = Drawing.Color.Empty
        For h As Integer = 0 To f.GV.RowCount - 1
            If CInt(f.GV.GetRowCellValue(h, "id")) = id Then
                Dim row As Integer = h
                ' Added after the handlers already on the grid, so this one runs last and sees the
                ' ForeColor they set; it records only for the target row.
                Dim fmt As DataGridViewCellFormattingEventHandler = Sub(s, e) If e.RowIndex = row Then c = e.CellStyle.ForeColor
                AddHandler g.CellFormatting, fmt
                ' Reading FormattedValue makes the DataGridView raise CellFormatting for that
                ' cell, which is what fills c; the value itself is unused, and column 2 is just a
                ' cell to format.
                Dim v As Object = g.Rows(row).Cells(2).FormattedValue
                RemoveHandler g.CellFormatting, fmt
            End If
        Next
        ' Color.Empty comes back when no row has this id.
        Return c
    End Function

    ' ---- A1 ----

    <Fact>
    Public Sub A1_UnbilledAndBilledFilters()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "100", "1/应收")
        Dim b As Integer = Fee("D1", "F02/装卸费", "40", "0/应付")
        Dim f As frmAccountMain = Main()
        ' a is billed through b_accountNO while b stays unbilled, so 未入帐 must list only b and 已入帐
        ' only a.
        Pick(f, a)
        f.b_accountNO.PerformClick()
        f.t_haveacc.Text = "未入帐"
        f.b_search.PerformClick()
        Assert.Equal(1, f.GV.RowCount)
        Assert.Equal(b, CInt(f.GV.GetRowCellValue(0, "id")))
        f.t_haveacc.Text = "已入帐"
        f.b_search.PerformClick()
        Assert.Equal(1, f.GV.RowCount)
        Assert.Equal(a, CInt(f.GV.GetRowCellValue(0, "id")))
    End Sub

    <Fact>
    Public Sub A1_SearchCriteriaAndDateRanges()
        Order("D1") : Order("E1")
        Fee("D1", "F01/运费", "100", "1/应收")
        Fee("D1", "F02/装卸费", "40", "0/应付")
        Fee("E1", "F01/运费", "7.5", "1/应收", "KH2/北方公司")
        Dim f As frmAccountMain = Main()
        Assert.Equal(3, f.GV.RowCount)
        ' count searches, reads the row count, then clicks SimpleButton2 through FormCssClear. The
        ' expected numbers treat each criterion set below on its own: e.g. t_orderno "D" gives the
        ' two D1 fees but not E1's, and t_customerNo KH1 gives 2 because only the E1 fee has KH2.
        Dim count As Func(Of Integer) = Function()
                                            f.b_search.PerformClick()
                                            Dim n As Integer = f.GV.RowCount
                                            FormCssClear(f)
                                            Return n
                                        End Function
        f.t_orderno.Text = "D" : Assert.Equal(2, count())
        f.t_feeTypeNo.Text = "F02/装卸费" : Assert.Equal(1, count())
        f.t_money.Text = "7.5" : Assert.Equal(1, count())
        f.t_debitCredit.Text = "0/应付" : Assert.Equal(1, count())
        f.t_customerNo.Text = "KH1/华东公司" : Assert.Equal(2, count())
        f.t_checkFlag.Text = "1/已对帐" : Assert.Equal(0, count())
        ' All fees are entered today: from today finds all 3, from tomorrow none, and the range
        ' from three days ago to yesterday none.
        f.t_inptdate1.Text = Today.ToShortDateString() : Assert.Equal(3, count())
        f.t_inptdate1.Text = Today.AddDays(1).ToShortDateString() : Assert.Equal(0, count())
        f.t_inptdate1.Text = Today.AddDays(-3).ToShortDateString()
        f.t_inptdate2.Text = Today.AddDays(-1).ToShortDateString() : Assert.Equal(0, count())
        ' None of these searches may show a message box.
        Assert.Empty(Dialogs.Messages)
    End Sub

    Private Sub FormCssClear(ByVal f As frmAccountMain)
        f.SimpleButton2.PerformClick()
    End Sub

    <Fact>
    Public Sub A1_RowsColouredByState()
        Order("D1")
        Dim unbilled As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim checkedRow As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        Dim over As Integer = Fee("D1", "F01/运费", "3", "1/应收")
        Dim signed As Integer = Fee("D1", "F01/运费", "4", "1/应收")
        ' Fees start unbilled; these updates build four states, each adding one flag to the one
        ' before. unbilled has no accountno, checkedRow is billed and reconciled, over is also
        ' written off, and signed is also signed; each state expects its own colour.
        TestDb.Exec("update accounts set accountno='ZD9' where id<>" & unbilled)
        TestDb.Exec("update accounts set checkflag=1 where id in (" & checkedRow & "," & over & "," & signed & ")")
        TestDb.Exec("update accounts set overflag=1 where id in (" & over & "," & signed & ")")
        TestDb.Exec("update accounts set signTag=1 where id=" & signed)
        Dim f As frmAccountMain = Main()
        f.GV.ClearSelection()
        Assert.Equal(Drawing.Color.OrangeRed, RowColour(f, unbilled))
        Assert.Equal(Drawing.Color.Red, RowColour(f, checkedRow))
        Assert.Equal(Drawing.Color.DarkGreen, RowColour(f, over))
        Assert.Equal(Drawing.Color.DarkBlue, RowColour(f, signed))
    End Sub

    <Fact>
    Public Sub A1_ViewOrderOpensItOrSaysItIsGone()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        ' X9 has no OrderInfo row, so viewing this fee must report the order missing instead of
        ' opening FormOrderInfo.
        Dim gone As Integer = Fee("X9", "F01/运费", "2", "1/应收")
        Dim f As frmAccountMain = Main()
        Dim shownId As String = Nothing
        ' Registered before SimpleButton7 is clicked so the timer captures l_id of the
        ' FormOrderInfo it opens; that id must equal the OrderInfo id of D1.
        WhenShown(Of FormOrderInfo)(Sub(o) shownId = o.l_id.Text)
        Pick(f, a)
        f.SimpleButton7.PerformClick()
        Assert.Equal(TestDb.Query("select id from OrderInfo where orderno='D1'").Rows(0)(0).ToString(), shownId)
        ' Cleared so the next assert sees only the message from viewing the missing order.
        Dialogs.Messages.Clear()
        Pick(f, gone)
        f.SimpleButton7.PerformClick()
        Assert.Equal(New String() {"订单记录不存在！"}, Dialogs.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub A1_FeeSearchRightGivesSearchOnlyUnbilled()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim b As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        TestDb.Exec("update accounts set accountno='ZD1' where id=" & a)
        ' clerk has only FeeSearch, EditAcc and CreateAcc set. The asserts expect search allowed,
        ' the billed/unbilled filter locked, the five action buttons off, and only the unbilled
        ' fee b listed although a is billed.
        TestDb.Exec("insert into UserInfo (code, cname, FeeSearch, EditAcc, CreateAcc) values ('clerk', 'Clerk', 1, 1, 1)")
        LoginAs("clerk")
        Dim f As frmAccountMain = Main()
        Assert.True(f.b_search.Enabled)
        Assert.False(f.t_haveacc.Enabled)
        ' Or on Booleans evaluates all five, so False means every one is disabled.
        Assert.False(f.SimpleButton1.Enabled Or f.b_accountNO.Enabled Or f.SimpleButton5.Enabled Or f.SimpleButton8.Enabled Or f.SimpleButton6.Enabled)
        Assert.Equal(1, f.GV.RowCount)
        Assert.Equal(b, CInt(f.GV.GetRowCellValue(0, "id")))
    End Sub

    ' ---- A2 ----

    <Fact>
    Public Sub A2_AddFeeThroughNewAndEditByDoubleClick()
        Order("D1")
        ' The feeType row gives FormFeeTypeList something to pick, which fills t_feeTypeNo with
        ' F01/运费.
        TestDb.Exec("insert into feeType (feeTypeNo, feeTypeName) values ('F01', '运费')")
        Dim f As frmAccountMain = Main()
        WhenShown(Of frmAddFee)(Sub(d)
                                    d.orderNo_tb.Text = "D1"
                                    ' Nested WhenShown: the inner timer is set up inside the
                                    ' frmAddFee act and fires while Press holds FormFeeTypeList
                                    ' open; it invokes the list grid's non-public OnDoubleClick to
                                    ' pick the only fee type.
                                    WhenShown(Of IxteTo.FormFeeTypeList)(Sub(p) p.Grid.GetType().GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p.Grid, New Object() {EventArgs.Empty}))
                                    Press(d.t_feeTypeNo)
                                    d.customer_be.Text = "KH2/北方公司"
                                    d.feeAmount_tb.Text = "250"
                                    d.debitCredit_tb.Text = "0/应付"
                                    d.memo_tb.Text = "note"
                                    d.b_save.PerformClick()
                                End Sub)
        f.SimpleButton1.PerformClick()
        Dim r As DataRow = TestDb.Query("select * from accounts").Rows(0)
        ' The payable 250 lands in credit with debit 0, and each code/name pair is split into its
        ' code and name columns.
        Assert.Equal("D1|F01|运费|KH2|北方公司|0|250|note|系统管理员", String.Join("|", r("orderno"), r("feetypeno"), r("feetypename"), r("customerno"), r("customername"), r("debit"), r("credit"), r("memo1"), r("inputperson")))
        Assert.Equal(New String() {"费用保存成功！"}, Dialogs.Messages.ToArray())
        Dim loaded As String = Nothing
        ' The second frmAddFee is opened by double-clicking the grid; loaded proves the saved row
        ' is read back into the editors before amount 300 and direction 1/应收 are saved.
        WhenShown(Of frmAddFee)(Sub(d)
                                    loaded = d.t_feeTypeNo.Text & " " & d.feeAmount_tb.Text & " " & d.debitCredit_tb.Text & " " & d.customer_be.Text
                                    d.feeAmount_tb.Text = "300"
                                    d.debitCredit_tb.Text = "1/应收"
                                    d.b_save.PerformClick()
                                End Sub)
        f.b_search.PerformClick()
        ' Control.OnDoubleClick is protected, so it is invoked by reflection to raise the grid's
        ' DoubleClick as a user would.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Grid, New Object() {EventArgs.Empty})
        Assert.Equal("F01/运费 250 0/应付 KH2/北方公司", loaded)
        r = TestDb.Query("select count(*), max(debit), max(credit) from accounts").Rows(0)
        ' Still one row, now debit 300 and credit 0: the edit updated the row in place and moved
        ' the amount to the receivable side.
        Assert.Equal("1 300 0", String.Join(" ", r(0), r(1), r(2)))
    End Sub

    <Fact>
    Public Sub A2_EmptyAmountOrDirectionIsRefused()
        ' Shown without frmAccountMain and with no order, since both saves are refused before
        ' anything is written.
        Dim d As New frmAddFee
        d.Show()
        d.orderNo_tb.Text = "D1"
        d.t_feeTypeNo.Text = "F01/运费"
        d.customer_be.Text = "KH1/华东公司"
        d.debitCredit_tb.Text = "1/应收"
        d.feeAmount_tb.Text = ""
        d.b_save.PerformClick()
        d.feeAmount_tb.Text = "5"
        d.debitCredit_tb.Text = ""
        d.b_save.PerformClick()
        Assert.Equal(0, TestDb.Query("select * from accounts").Rows.Count)
        ' Messages(0) must be the amount error from the first save; the direction error from the
        ' second only needs to be present.
        Assert.Equal("请输入金额不能为空！", Dialogs.Messages(0))
        Assert.Contains("请输入收付方向不能为空！", Dialogs.Messages)
    End Sub

    ' ---- A3-A6 ----

    <Fact>
    Public Sub A3_BillNumbersOnlyForUnbilledRows()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim b As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        Dim f As frmAccountMain = Main()
        Pick(f, a, b)
        f.b_accountNO.PerformClick()
        ' Each selected row gets its own bill number; the order in which they are given is not
        ' fixed, so they are sorted before comparing.
        Assert.Equal("ZD1 ZD2", String.Join(" ", {Acc(a, "accountno"), Acc(b, "accountno")}.OrderBy(Function(x) x)))
        Pick(f, a)
        Dim before As String = Acc(a, "accountno")
        ' a already has a bill number, so pressing again keeps it and adds "<number> 已生帐单号!"
        ' between the two success messages.
        f.b_accountNO.PerformClick()
        Assert.Equal(before, Acc(a, "accountno"))
        Assert.Equal(New String() {"帐单生成成功!", before & " 已生帐单号!", "帐单生成成功!"}, Dialogs.Messages.ToArray())
        ' The Account counter stands at 2 after ZD1 and ZD2, so the refused second run took no
        ' number.
        Assert.Equal("2", TestDb.Query("select codeid from CodeAdm where codetype='Account'").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub A4_ReconcileBilledRowsOnce()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim b As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        Dim c As Integer = Fee("D1", "F01/运费", "3", "1/应收")
        TestDb.Exec("update accounts set accountno='ZD1' where id in (" & a & "," & b & ")")
        Dim f As frmAccountMain = Main()
        Pick(f, a, b)
        ' A Yes is queued before each click that is expected to ask for confirmation.
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton5.PerformClick()
        ' Both rows share the one reconcile number DZ1 and the current user's name.
        Assert.Equal("1 DZ1 系统管理员|1 DZ1 系统管理员", Acc(a, "checkflag||' '||checkno||' '||checkperson") & "|" & Acc(b, "checkflag||' '||checkno||' '||checkperson"))
        ' 已对帐的, 以及未生成帐单号的, 都被拒绝, 且不取新的对帐号
        Pick(f, a)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton5.PerformClick()
        Pick(f, c)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton5.PerformClick()
        Assert.Equal("0", Acc(c, "checkflag"))
        ' The checkNO counter stays at 1: neither refused click (a already reconciled, c never
        ' billed) took a new number.
        Assert.Equal("1", TestDb.Query("select codeid from CodeAdm where codetype='checkNO'").Rows(0)(0).ToString())
        Assert.Equal(2, Dialogs.Messages.FindAll(Function(m) m.StartsWith("所选的帐单部分已经对帐或未生成帐单号")).Count)
        Assert.Contains("对帐成功！", Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub A5_WriteOffNeedsBillAndConfirmedPayables()
        Order("D1") : Order("D2")
        Dim recv As Integer = Fee("D1", "F01/运费", "100", "1/应收")
        Dim pay As Integer = Fee("D2", "F01/运费", "40", "0/应付")
        Dim pay2 As Integer = Fee("D1", "F01/运费", "30", "0/应付")
        TestDb.Exec("update accounts set accountno='ZD1'")
        ' Only order D1 is confirmed, so pay on D2 must be refused while recv and pay2 on D1 can
        ' be written off.
        TestDb.Exec("update OrderInfo set hdState=1, hdcwState=1 where orderno='D1'")
        Dim f As frmAccountMain = Main()
        Pick(f, pay)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton8.PerformClick()
        Assert.Equal("0", Acc(pay, "overflag"))
        Assert.Equal("所选的帐单部分未经操作和财务确认，请重新选择销帐，本次销帐退出！", Dialogs.Messages.Last())
        Pick(f, recv, pay2)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton8.PerformClick()
        Assert.Equal("1 XZ1 系统管理员", Acc(recv, "overflag||' '||overno||' '||overperson"))
        ' recv and pay2 share the one write-off number XZ1.
        Assert.Equal("1 XZ1", Acc(pay2, "overflag||' '||overno"))
        Assert.Equal("销帐成功！", Dialogs.Messages.Last())
        Pick(f, recv)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton8.PerformClick()
        ' recv is already written off, so a second write-off is refused.
        Assert.StartsWith("所选的帐单部分已经销帐或未生成帐单号", Dialogs.Messages.Last())
    End Sub

    <Fact>
    Public Sub A6_DeleteMarksRowsButNotWrittenOffOnes()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim over As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        TestDb.Exec("update accounts set overflag=1 where id=" & over)
        Dim f As frmAccountMain = Main()
        ' Selecting a together with a written-off row makes the whole delete refuse: neither isdel
        ' changes.
        Pick(f, a, over)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton6.PerformClick()
        Assert.Equal("0 0", Acc(a, "isdel") & " " & Acc(over, "isdel"))
        Assert.StartsWith("所选的帐单部分已经销帐，销帐后的帐单无法删除", Dialogs.Messages.Last())
        Pick(f, a)
        Dialogs.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton6.PerformClick()
        ' Deletion only sets isdel and delperson; the row stays in accounts.
        Assert.Equal("1 系统管理员", Acc(a, "isdel||' '||delperson"))
        Assert.Equal("删除成功！", Dialogs.Messages.Last())
        f.b_search.PerformClick()
        ' The deleted row is no longer listed; only the written-off one remains.
        Assert.Equal(1, f.GV.RowCount)
    End Sub

    ' ---- A7 ----

    <Fact>
    Public Sub A7_SplitIntoTwoPartsThatSumToTheWhole()
        Order("D1")
        Dim a As Integer = Fee("D1", "F02/装卸费", "100", "0/应付")
        Dim f As frmAccountMain = Main()
        Dim seen As New List(Of String)
        ' Each part follows from the other: with initData 100, setting spData1 to 30 shows 70 in
        ' spData2, and setting spData2 to 20 then shows 80 in spData1.
        WhenShown(Of frmSpidAccount)(Sub(s)
                                         seen.Add(s.initData.Text)
                                         s.spData1.Text = "30"
                                         seen.Add(s.spData2.Text)
                                         s.spData2.Text = "20"
                                         seen.Add(s.spData1.Text)
                                         s.b_save.PerformClick()
                                     End Sub)
        Pick(f, a)
        f.SimpleButton9.PerformClick()
        Assert.Equal(New String() {"100", "70", "80"}, seen.ToArray())
        Assert.Equal("拆分成功！", Dialogs.Messages.Last())
        ' The split row is marked deleted, and two new rows carry the parts 20 and 80 on the
        ' credit side, copying order, fee type and customer.
        Assert.Equal("1", Acc(a, "isdel"))
        Dim parts As DataTable = TestDb.Query("select orderno, feetypeno, feetypename, customerno, debit, credit from accounts where isdel=0 order by credit")
        Assert.Equal("D1 F02 装卸费 KH1 0 20|D1 F02 装卸费 KH1 0 80", String.Join("|", parts.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Fact>
    Public Sub A7_SplitRefusesWrittenOffRowsAndZeroParts()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "100", "1/应收")
        Dim over As Integer = Fee("D1", "F01/运费", "50", "1/应收")
        TestDb.Exec("update accounts set overflag=1 where id=" & over)
        Dim f As frmAccountMain = Main()
        Pick(f, over)
        f.SimpleButton9.PerformClick()
        ' The written-off row is refused before frmSpidAccount opens, so this is the only message.
        Assert.Equal(New String() {"该帐单已销帐，不能拆分！"}, Dialogs.Messages.ToArray())
        WhenShown(Of frmSpidAccount)(Sub(s)
                                         ' A zero part must be refused; the 2 live rows asserted
                                         ' below show nothing was split or deleted.
                                         s.spData1.Text = "0"
                                         s.b_save.PerformClick()
                                     End Sub)
        Pick(f, a)
        f.SimpleButton9.PerformClick()
        Assert.Contains("请输入拆分一及拆分二！", Dialogs.Messages)
        Assert.Equal(2, TestDb.Query("select * from accounts where isdel=0").Rows.Count)
    End Sub

    ' ---- A8-A10 ----

    <Fact>
    Public Sub A8_SignBilledRows()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim b As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        TestDb.Exec("update accounts set accountno='ZD1' where id=" & a)
        Dim f As frmAccountMain = Main()
        Dim person As String = Nothing
        ' sign sets up the frmaddsign handler and then opens the form with SimpleButton16; the
        ' handler records the prefilled signPerson_tb, sets the tag and saves.
        Dim sign As Action(Of String) = Sub(tag)
                                            WhenShown(Of frmaddsign)(Sub(s)
                                                                         person = s.signPerson_tb.Text
                                                                         s.signTag_tb.Text = tag
                                                                         Dialogs.Answers.Enqueue(DialogResult.Yes)
                                                                         s.b_save.PerformClick()
                                                                     End Sub)
                                            f.SimpleButton16.PerformClick()
                                        End Sub
        Pick(f, a)
        sign("")
        Pick(f, b)
        sign("1/已签字")
        ' An empty tag and the unbilled row b are both refused, leaving signTag 0 on both rows.
        Assert.Equal("0 0", Acc(a, "signTag") & " " & Acc(b, "signTag"))
        Pick(f, a)
        sign("1/已签字")
        Assert.Equal("1 系统管理员", Acc(a, "signTag||' '||signperson"))
        Assert.Equal("系统管理员", person)
        ' Prompts starting with 确认 are dropped, leaving the three outcome messages in order.
        Assert.Equal(New String() {"签字状态不能为空", "所选的帐单未生成帐单编号,无法签字！", "签字成功！"}, Dialogs.Messages.FindAll(Function(m) Not m.StartsWith("确认")).ToArray())
    End Sub

    <Fact>
    Public Sub A9_A10_InvoiceAndVoucherNumbersOnlyOnce()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "1", "1/应收")
        Dim unbilled As Integer = Fee("D1", "F01/运费", "2", "1/应收")
        TestDb.Exec("update accounts set accountno='ZD1' where id=" & a)
        Dim f As frmAccountMain = Main()
        ' invoice and voucher follow the pattern of sign in A8, opening frmAddInvoice by
        ' SimpleButton18 and frmAddCredence by SimpleButton17.
        Dim invoice As Action(Of String) = Sub(no)
                                               WhenShown(Of frmAddInvoice)(Sub(d)
                                                                               d.invoiceno_tb.Text = no
                                                                               Dialogs.Answers.Enqueue(DialogResult.Yes)
                                                                               d.b_save.PerformClick()
                                                                           End Sub)
                                               f.SimpleButton18.PerformClick()
                                           End Sub
        Dim voucher As Action(Of String) = Sub(no)
                                               WhenShown(Of frmAddCredence)(Sub(d)
                                                                                d.credenceno_tb.Text = no
                                                                                Dialogs.Answers.Enqueue(DialogResult.Yes)
                                                                                d.b_save.PerformClick()
                                                                            End Sub)
                                               f.SimpleButton17.PerformClick()
                                           End Sub
        Pick(f, a)
        invoice("FP1")
        voucher("PZ1")
        Pick(f, a)
        invoice("FP2")
        voucher("PZ2")
        Pick(f, unbilled)
        invoice("FP3")
        voucher("PZ3")
        ' Only the first invoice and voucher on a are kept. FP2 and PZ2 are refused because a
        ' already has them, FP3 and PZ3 because unbilled has no bill number, which gives two
        ' refusals of each kind.
        Assert.Equal("FP1 PZ1", Acc(a, "invoiceno||' '||credenceno"))
        ' " " means both columns hold empty text for the unbilled row.
        Assert.Equal(" ", Acc(unbilled, "invoiceno||' '||credenceno"))
        Dim shown As String() = Dialogs.Messages.FindAll(Function(m) Not m.StartsWith("确认")).ToArray()
        Assert.Equal(New String() {"增加发票成功！", "增加凭证成功！"}, shown.Take(2).ToArray())
        Assert.Equal(2, shown.Count(Function(m) m.StartsWith("所选的帐单部分已存在发票号或未生成帐单号")))
        Assert.Equal(2, shown.Count(Function(m) m.StartsWith("所选的帐单部分已存在凭证号或未生成帐单号")))
    End Sub

    ' ---- A11 ----

    <Fact>
    Public Sub A11_TotalsOfSelectedRows()
        Order("D1")
        Dim a As Integer = Fee("D1", "F01/运费", "100", "1/应收")
        Dim b As Integer = Fee("D1", "F01/运费", "30", "0/应付")
        Fee("D1", "F01/运费", "999", "1/应收")
        Dim f As frmAccountMain = Main()
        ' The 999 fee is left out of the selection, so the totals come only from a and b.
        Pick(f, a, b)
        f.SimpleButton3.PerformClick()
        ' CDec makes the comparison independent of how the text boxes format decimals: debit 100,
        ' credit 30, balance 100 − 30 = 70.
        Assert.Equal("100 30 70", String.Join(" ", CDec(f.totaldebit_tb.Text), CDec(f.totalcredit_tb.Text), CDec(f.totalbalance_tb.Text)))
        Assert.Equal("总收入：", f.Label3.Text)
    End Sub

    ' ---- R5 ----

    <Fact>
    Public Sub R5_StatisticsByFeeType()
        Order("D1") : Order("E1")
        Fee("D1", "F01/运费", "100", "1/应收")
        Fee("E1", "F01/运费", "50", "1/应收")
        Fee("D1", "F02/装卸费", "40", "0/应付")
        Dim over As Integer = Fee("D1", "F02/装卸费", "10", "1/应收")
        TestDb.Exec("update accounts set overflag=1, overno='XZ7' where id=" & over)
        Dim f As New FormAccountsAnalyze
        f.Show()
        Dim run As Func(Of String) = Function()
                                         f.b_search.PerformClick()
                                         Dim dt As DataTable = CType(f.Grid.DataSource, DataTable)
                                         ' Each run searches, joins the grid rows and the three
                                         ' totals into one string, then clicks b_clear; the
                                         ' expected strings treat each criterion set below on its
                                         ' own.
                                         Dim s As String = String.Join("|", dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray))) & " = " & String.Join(" ", CDec(f.totaldebit_tb.Text), CDec(f.totalcredit_tb.Text), CDec(f.totalbalance_tb.Text))
                                         f.b_clear.PerformClick()
                                         Return s
                                     End Function
        ' Per fee type, 装卸费 has the 10 receivable and 40 payable, so its balance is 10 − 40 = −30,
        ' and 运费 has 100 + 50 = 150 receivable; the totals are 160, 40 and 160 − 40 = 120.
        Assert.Equal("装卸费 10 40 -30|运费 150 0 150 = 160 40 120", run())
        f.t_orderno.Text = "E" : Assert.Equal("运费 50 0 50 = 50 0 50", run())
        f.t_feeTypeNo.Text = "F02/装卸费" : Assert.Equal("装卸费 10 40 -30 = 10 40 -30", run())
        ' XZ7 is on the written-off 10 fee only, so just that row counts.
        f.t_overNo.Text = "XZ7" : Assert.Equal("装卸费 10 0 10 = 10 0 10", run())
        ' 未销帐 drops the written-off 10, leaving 装卸费 at 0 40 −40 and totals of 150, 40 and 110.
        f.t_overFlag.Text = "0/未销帐" : Assert.Equal("装卸费 0 40 -40|运费 150 0 150 = 150 40 110", run())
        f.t_debitCredit.Text = "0/应付" : Assert.Equal("装卸费 0 40 -40 = 0 40 -40", run())
        ' No fee is dated from tomorrow, so the grid is empty and the totals are 0 0 0.
        f.t_inptdate1.Text = Today.AddDays(1).ToShortDateString() : Assert.Equal(" = 0 0 0", run())
        Assert.Empty(Dialogs.Messages)
    End Sub
End Class
