' Totals account records per fee type, using the search criteria typed into the form, and shows
' the results in a grid and three total boxes. The search handler builds a string of " and …"
' conditions, one for each non-empty field, and appends it after the fixed isdel=0 test. Every
' field is therefore optional, and an empty form totals all rows with isdel=0. The two picker
' handlers set tb to the clicked editor, pass this form as a, and then open a list dialog.
Imports IxteTo

Public Class FormAccountsAnalyze

    Inherits FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormAccountsAnalyze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click

        ' The form is closed and then disposed, so it cannot be shown again after quitting.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click

        Dim o_dbop As DBOP.DBOP
        Dim cmdTxt As String = ""
        Dim dt As DataTable

        Try
            o_dbop = New DBOP.DBOP()

            ' Each condition begins with " and ", so any combination of them can follow "where
            ' isdel=0".
            cmdTxt = ""
            If t_overNo.Text <> "" Then
                ' Apostrophes are doubled so they stay inside the quoted literal. The trailing %
                ' makes this a prefix match, so "12" also finds "120" and "1234".
                cmdTxt &= " and 销帐编号 LIKE '" & Replace(Me.t_overNo.Text, "'", "''") & "%'"
            End If
            If Me.t_orderno.Text <> "" Then
                cmdTxt &= " and 订单编号 LIKE '" & Replace(Me.t_orderno.Text, "'", "''") & "%'"
            End If
            If t_customerNo.Text <> "" Then
                cmdTxt &= " and 客户编号 ='" & Replace(StrOp.LeftStr(t_customerNo.Text), "'", "''") & "'"
            End If
            If t_feeTypeNo.Text <> "" Then
                cmdTxt &= " and 费用类型 ='" & Replace(StrOp.RightStr(t_feeTypeNo.Text), "'", "''") & "'"
            End If
            If Me.t_inptdate1.Text <> "" Then
                ' An empty end date is set to Now, so a range with only a start date runs through
                ' today.
                If t_inptdate2.Text = "" Then
                    t_inptdate2.DateTime = Now
                End If
                ' Adding a day, taking the date part and subtracting one second moves the end to
                ' 23:59:59 of the chosen day. Rows recorded later that day therefore still match.
                ' The # signs mark date literals.
                cmdTxt = cmdTxt & " and 录入时间 between #" & Me.t_inptdate1.Text & "# and #" & (CDate(Me.t_inptdate2.Text).AddDays(1).Date.AddSeconds(-1)) & "#"
            End If

            If Me.t_checkDate1.Text <> "" Then
                If t_checkDate2.Text = "" Then
                    t_checkDate2.DateTime = Now
                End If
                cmdTxt = cmdTxt & " and 对帐时间 between #" & Me.t_checkDate1.Text & "# and #" & (CDate(Me.t_checkDate2.Text).AddDays(1).Date.AddSeconds(-1)) & "#"
            End If
            If Me.t_overDate1.Text <> "" Then
                If t_overDate2.Text = "" Then
                    t_overDate2.DateTime = Now
                End If
                cmdTxt = cmdTxt & " and 销帐时间 between #" & Me.t_overDate1.Text & "# and #" & (CDate(Me.t_overDate2.Text).AddDays(1).Date.AddSeconds(-1)) & "#"
            End If

            If Me.t_signDate1.Text <> "" Then
                If t_signDate2.Text = "" Then
                    t_signDate2.DateTime = Now
                End If
                cmdTxt = cmdTxt & " and 签字时间 between #" & Me.t_signDate1.Text & "# and #" & (CDate(Me.t_signDate2.Text).AddDays(1).Date.AddSeconds(-1)) & "#"
            End If
            ' A value of 0 keeps rows with no receivable amount, and 1 keeps rows with no payable
            ' amount. Any other value adds no condition.
            If t_debitCredit.Text <> "" Then
                If CType(StrOp.LeftStr(Me.t_debitCredit.Text), Double) = 0 Then
                    cmdTxt = cmdTxt & " and 应收金额=0"
                End If
                If CType(StrOp.LeftStr(Me.t_debitCredit.Text), Double) = 1 Then
                    cmdTxt = cmdTxt & " and 应付金额=0"
                End If
            End If
            If t_checkFlag.Text <> "" Then
                ' The status value is inserted without quotes, so the column is compared as a
                ' number.
                cmdTxt = cmdTxt & " and 对帐状态=" & StrOp.LeftStr(Me.t_checkFlag.Text) & " "
            End If
            If t_overFlag.Text <> "" Then
                cmdTxt = cmdTxt & " and 销帐状态=" & StrOp.LeftStr(Me.t_overFlag.Text) & " "
            End If
            If t_signTag.Text <> "" Then
                cmdTxt = cmdTxt & " and 签字状态=" & StrOp.LeftStr(Me.t_signTag.Text) & " "
            End If

            ' Grouping gives one row per fee type, and 收支余额 is that type's receivable total minus
            ' its payable total.
            dt = o_dbop.search("select 费用类型,sum(应收金额) as 应收金额,sum(应付金额) as 应付金额,sum(应收金额)-sum(应付金额) as 收支余额 " & _
            "from accountsView where isdel=0 " & cmdTxt & "  " & _
            "group by 费用类型").Tables(0)

            Me.Grid.DataSource = dt

            ' These column indexes follow the select list: 0 is the fee type, 1 receivable, 2
            ' payable and 3 balance. Reordering the select would apply these settings to the wrong
            ' columns.
            Me.GV.Columns(1).Style.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Me.GV.Columns(2).Style.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Me.GV.Columns(3).Style.HAlignment = DevExpress.Utils.HorzAlignment.Near

            Me.GV.Columns(0).Width = 150
            Me.GV.Columns(1).Width = 120
            Me.GV.Columns(2).Width = 120
            Me.GV.Columns(3).Width = 120

            Me.GV.Columns(1).SummaryItem.DisplayFormat = "{0}"
            Me.GV.Columns(1).SummaryItem.FieldName = "应收金额"
            Me.GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

            Me.GV.Columns(2).SummaryItem.DisplayFormat = "{0}"
            Me.GV.Columns(2).SummaryItem.FieldName = "应付金额"
            Me.GV.Columns(2).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

            Me.GV.Columns(3).SummaryItem.DisplayFormat = "{0}"
            Me.GV.Columns(3).SummaryItem.FieldName = "收支余额"
            Me.GV.Columns(3).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

            ' The footer sums add up the per-type rows, so these boxes hold totals over every
            ' matched record.
            Me.totaldebit_tb.Text = Me.GV.Columns(1).SummaryItem.SummaryValue
            Me.totalcredit_tb.Text = Me.GV.Columns(2).SummaryItem.SummaryValue
            Me.totalbalance_tb.Text = Me.GV.Columns(3).SummaryItem.SummaryValue


        Catch ex As Exception
            ' Any failure, such as a date or flag that cannot be converted, is reported here as
            ' the error text.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            ' Empties the criteria controls in GroupControl2 so a new search can start.
            FormCss.ClearControl1(GroupControl2)

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_customerNo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_customerNo.ButtonClick
        ' tb is set to this editor and f.a to this form before the picker opens. ShowDialog blocks
        ' until the picker is closed.
        tb = t_customerNo
        Dim f As New FormClientList
        f.a = Me
        f.ShowDialog()
    End Sub

    Private Sub t_feeTypeNo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_feeTypeNo.ButtonClick
        ' Follows the same steps as the customer picker, but with the fee-type editor and list.
        tb = t_feeTypeNo
        Dim f As New FormFeeTypeList
        f.a = Me
        f.ShowDialog()
    End Sub
End Class
