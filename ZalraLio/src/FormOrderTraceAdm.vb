''' <summary>
''' Lets the user search order trace records, open a trace or its order, and delete traces. Each
''' lookup button stores its target editor in tb and opens a modal picker that gets this form
''' through a. b_search_Click turns the criteria controls into a SQL filter in selstr and rebinds
''' the grid. Edit, delete and view act on the grid's focused row, and edit and delete rerun the
''' search to refresh it. Rights are checked at load for deleting and on each click for editing.
''' </summary>
Public Class FormOrderTraceAdm
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Filter fragment rebuilt by each search; every clause starts with " and " so it can follow an
    ''' existing condition.
    ''' </summary>
    Dim selstr As String = ""

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            ' tb is set before the modal dialog opens, so the target editor is already chosen
            ' while the picker is shown.
            tb = t_des
            Dim frm As New IxteTo.FormAreaList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep

            Dim frm As New IxteTo.FormAreaList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_agent_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_agent.ButtonClick
        Try
            ' Party fields use the client list picker, while the place fields use the area list
            ' picker.
            tb = t_agent

            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_consignor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignor.ButtonClick
        Try
            tb = t_consignor

            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_consignee_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_consignee.ButtonClick
        Try
            tb = t_consignee

            Dim frm As New IxteTo.FormClientList
            frm.a = Me
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Try
            ' Cleared first so clauses from the previous search do not pile up.
            selstr = ""
            Dim orderno As String = IxteTo.StrOp.ReplaceYH(t_orderno.Text)
            Dim custno As String = IxteTo.StrOp.ReplaceYH(t_custno.Text)
            Dim des As String = IxteTo.StrOp.ReplaceYH(t_des.Text)
            Dim dep As String = IxteTo.StrOp.ReplaceYH(t_dep.Text)
            Dim taketimea As String = t_taketimea.Text
            Dim taketimeb As String = t_taketimeb.Text
            Dim sendtimea As String = t_sendtimea.Text
            Dim sendtimeb As String = t_sendtimeb.Text
            ' LeftStr gives the value matched against the number column and RightStr the value
            ' matched by name; both have single quotes doubled so they fit inside quoted SQL
            ' literals.
            Dim consignor As String = Replace(IxteTo.StrOp.LeftStr(t_consignor.Text), "'", "''")
            Dim consignorName As String = Replace(IxteTo.StrOp.RightStr(t_consignor.Text), "'", "''")
            Dim consignee As String = Replace(IxteTo.StrOp.LeftStr(t_consignee.Text), "'", "''")
            Dim consigneeName As String = Replace(IxteTo.StrOp.RightStr(t_consignee.Text), "'", "''")
            Dim agent As String = Replace(IxteTo.StrOp.LeftStr(t_agent.Text), "'", "''")
            Dim agentName As String = Replace(IxteTo.StrOp.RightStr(t_agent.Text), "'", "''")
            Dim inptdatea As String = t_inptdatea.Text
            Dim inptdateb As String = t_inptdateb.Text
            Dim orderstate As String = t_orderstate.Text
            ' Prefix match, so "A12" also finds "A12345"; the other text fields must match
            ' exactly.
            If orderno <> "" Then selstr = selstr & " and 订单编号 like '" & orderno & "%'"
            If custno <> "" Then selstr = selstr & " and 委托单号='" & custno & "'"
            If des <> "" Then selstr = selstr & " and 始发地='" & des & "'"
            If dep <> "" Then selstr = selstr & " and 目的地='" & dep & "'"
            If taketimea <> "" Then
                ' A start date without an end date searches up to today.
                If taketimeb = "" Then taketimeb = Now.Date
                ' The end bound moves to the last second of the end day: day D plus one day,
                ' truncated to midnight, minus one second gives D 23:59:59. This includes the
                ' whole end day. Both bounds are wrapped in # delimiters.
                selstr = selstr & " and 取货时间 between #" & CDate(taketimea) & "# and #" & CDate(taketimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            If sendtimea <> "" Then
                If sendtimeb = "" Then sendtimeb = Now.Date
                selstr = selstr & " and 送达时间 between #" & CDate(sendtimea) & "# and #" & CDate(sendtimeb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            If inptdatea <> "" Then
                If inptdateb = "" Then inptdateb = Now.Date
                selstr = selstr & " and 录单时间 between #" & CDate(inptdatea) & "# and #" & CDate(inptdateb).AddDays(1).Date.AddSeconds(-1) & "#"
            End If
            ' A client number, when present, takes precedence over the name, and the name then
            ' goes unused; a name alone is a substring match.
            If agent <> "" Then
                selstr = selstr & " and agentno='" & agent & "'"
            ElseIf agentName <> "" Then
                selstr = selstr & " and 代理公司 like '%" & agentName & "%'"
            End If
            If consignor <> "" Then
                selstr = selstr & " and consignorNo='" & consignor & "'"
            ElseIf consignorName <> "" Then
                selstr = selstr & " and 发货客户 like '%" & consignorName & "%'"
            End If
            If consignee <> "" Then
                selstr = selstr & " and consigneeNo='" & consignee & "'"
            ElseIf consigneeName <> "" Then
                selstr = selstr & " and 收货客户 like '%" & consigneeName & "%'"
            End If
            If orderstate <> "" Then
                ' Display text becomes the stored code 0 to 3; text not listed here is compared as
                ' entered.
                Select Case orderstate
                    Case "待运输"
                        orderstate = 0
                    Case "已发车"
                        orderstate = 1
                    Case "已签收"
                        orderstate = 2
                    Case "不签收"
                        orderstate = 3
                End Select
                selstr = selstr & " and 订单状态='" & orderstate & "'"
            End If
            ' Order-level criteria go into a subquery on orderinfoview restricted to isdel=0, so
            ' only traces of matching orders are kept. With no criteria there is no subquery and
            ' all traces qualify.
            If selstr <> "" Then selstr = " and 订单编号 in (select 订单编号 from orderinfoview where isdel=0 " & selstr & ")"
            ' Added outside the subquery because it filters the trace rows themselves.
            If Trim(t_tracedes.Text <> "") Then selstr = selstr & " and 跟踪描述 like '%" & Replace(Trim(t_tracedes.Text), "'", "''") & "%'"
            Dim dbop As New TalvaRix.OrderTraceDB
            ' All columns, the built filter, and newest records first by id.
            Grid.DataSource = dbop.InfoView("*", selstr, " order by id desc")
            dbop = Nothing
            Dim gvm As New MelleNex.GVStyleBF.OrderTraceAdmGV
            ' Column formatting is applied again after each rebind.
            gvm.formatOrderTraceAdmGV(GV)
            gvm = Nothing
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        Try
            ' Resets the criteria controls in GroupControl2; the grid keeps its rows until the
            ' next search.
            ClearControl1(GroupControl2)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Using frm As New FormTraceInfo
            ' An empty id means no row is focused, and Using still disposes the dialog on exit.
            frm.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If frm.l_id.Text = "" Then Exit Sub
            ' Without the EditOrderTrace right, the trace still opens but cannot be saved.
            If IxteTo.GetRight.GetUserRight("EditOrderTrace") = 0 Then frm.b_save.Enabled = False
            ' A Yes result reruns the search, which rebuilds selstr from the current controls.
            If frm.ShowDialog() = DialogResult.Yes Then Me.b_search_Click(Me, e)
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            Dim df As New IxteTo.DeleteInfo
            ' The grid is queried again only when DeleteData reports success.
            If df.DeleteData(GV, "ordertrace") Then Call b_search_Click(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_vieworderinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_vieworderinfo.Click
        Try
            Using frm As New FormOrderInfo
            ' The trace row carries only the order number, so the order's id is looked up next.
            Dim orderno As String = GV.GetRowCellValue(GV.FocusedRowHandle, "订单编号")
            Dim oif As New TalvaRix.OrderInfoDB
            Dim dt As DataTable = oif.Info("id", " and orderno='" & Replace(orderno, "'", "''") & "'", "")
            ' Reports a missing order and returns without showing the dialog.
            If dt.Rows.Count = 0 Then MsgBox("订单记录不存在！") : Exit Sub
            ' The only selected column is id, so item 0 of the first row is the order id.
            frm.l_id.Text = dt.Rows(0).Item(0)
            dt = Nothing
            oif = Nothing
            If frm.l_id.Text = "" Then Exit Sub
            frm.ShowDialog()
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FormOrderTraceAdm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The delete right is checked once at load; the edit right is checked each time a trace is
        ' opened.
        If IxteTo.GetRight.GetUserRight("DelOrderTrace") = 0 Then Me.b_delete.Enabled = False
    End Sub
End Class
