Imports IxteTo
Imports TalvaRix
Imports System.Data.SqlClient
Imports DBOP
Imports MelleNex.GVStyleBF

Public Class FormAttemperTraceAdm
    Inherits IxteTo.FormCss
    Dim selstr As String = ""

    Private Sub FormAttemperTraceAdm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The delete button is disabled when the current user's "DelAttemperTrace" right comes
        ' back as 0; any other value leaves it enabled.
        If IxteTo.GetRight.GetUserRight("DelAttemperTrace") = 0 Then
            Me.b_delete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each non-empty criterion adds a clause that starts with " and ", so the finished fragment
    ''' can follow "isdel=0" directly; empty fields add nothing.
    ''' </summary>
    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click

        Try
            Dim selstr As String = ""
            Dim planno, dep, des, motoNo, drivername, plantime1, plantime2, starttime1, starttime2, finishtime1, finishtime2, State As String
            ' The free-text fields go through ReplaceYH before they are quoted into the SQL; the
            ' date and state texts are used as typed.
            planno = IxteTo.StrOp.ReplaceYH(t_planNo.Text)
            motoNo = IxteTo.StrOp.ReplaceYH(t_motoNo.Text)
            des = IxteTo.StrOp.ReplaceYH(t_des.Text)
            dep = IxteTo.StrOp.ReplaceYH(t_dep.Text)
            plantime1 = t_plantime1.Text
            plantime2 = t_plantime2.Text
            starttime1 = t_starttime1.Text
            starttime2 = t_starttime2.Text
            finishtime1 = t_finishtime1.Text
            finishtime2 = t_finishtime2.Text
            drivername = IxteTo.StrOp.ReplaceYH(t_drivername.Text)
            State = t_state.Text
            ' Turns the three status captions into the codes 0, 1 and 2; any other text is kept as
            ' is and converted by CInt further down.
            Select Case State
                Case "待配载"
                    State = 0
                Case "已发车"
                    State = 1
                Case "已到达"
                    State = 2
            End Select
            If planno <> "" Then
                ' Plan number is a prefix match (like 'value%'), while vehicle, driver,
                ' destination and departure must match exactly.
                selstr = selstr & " and " + "planno like '" & planno & "%'"
            End If
            If motoNo <> "" Then
                selstr = selstr & " and " + "motorNo='" & motoNo & "'"
            End If
            If drivername <> "" Then
                selstr = selstr & " and " + "driver='" & drivername & "'"
            End If
            If des <> "" Then
                selstr = selstr & " and " + "des='" & des & "'"
            End If
            If dep <> "" Then
                selstr = selstr & " and " + "dep='" & dep & "'"
            End If
            If plantime1 <> "" Then
                ' A missing upper date defaults to today. The upper bound is moved to midnight of
                ' the following day, so the whole end date is included: a range from day A to day
                ' B becomes between A and B+1.
                If plantime2 = "" Then
                    plantime2 = Now.Date
                End If
                selstr = selstr + " and PlanTime between #" + CDate(plantime1) + "# and #" + CDate(plantime2).AddDays(1).Date + "#"
            End If
            If starttime1 <> "" Then
                If starttime2 = "" Then
                    starttime2 = Now.Date
                End If
                selstr = selstr + " and StartTime between #" + CDate(starttime1) + "# and #" + CDate(starttime2).AddDays(1).Date + "#"
            End If
            If finishtime1 <> "" Then
                If finishtime2 = "" Then
                    finishtime2 = Now.Date
                End If
                selstr = selstr + " and FinishTime between #" + CDate(finishtime1) + "# and #" + CDate(finishtime2).AddDays(1).Date + "#"
            End If
            If State <> "" Then
                ' State already holds a code from the earlier mapping, so this second mapping
                ' leaves 0, 1 or 2 unchanged.
                Select Case State
                    Case "待配载"
                        State = 0
                    Case "已发车"
                        State = 1
                    Case "已到达"
                        State = 2
                End Select
                selstr = selstr & " and State=" & CInt(State) & ""
            End If
            ' Every criterion is tested against the Attemper table, not the view. The view is
            ' narrowed to rows whose 配载单号 is the planno of a non-deleted Attemper row that
            ' matches. With no criteria, all non-deleted view rows are listed, newest id first.
            If selstr <> "" Then
                selstr = " and 配载单号 in (select planno from Attemper where isdel=0 " + selstr & ")"
            End If
            Dim dt As New DataTable
            Dim cnclass As New DBOP.DBOP
            dt = cnclass.search("select * from plantrackview where isdel=0" & selstr & " order by id desc").Tables(0)

            ' The grid is rebound first so PlanTrackAdmGV formats the columns of the new data
            ' source.
            Me.Grid.DataSource = dt
            Dim gvplantraceadm As New PlanTrackAdmGV
            gvplantraceadm.formatPlanTrackAdmGV(GV)
            gvplantraceadm = Nothing
            dt.Dispose()
        Catch ee As Exception
            ' Any error raised while building or running the query, such as a date that CDate
            ' cannot parse, ends in this message box.
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        ' tb is set to the destination box before the area picker opens, and this form is passed
        ' to the picker through a.
        tb = t_des
        Dim fo As New FormAreaList
        fo.a = Me
        fo.ShowDialog()
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        ' Same area picker, this time for the departure box.
        tb = t_dep
        Dim fo As New FormAreaList
        fo.a = Me
        fo.ShowDialog()
    End Sub

    Private Sub t_motoNo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_motoNo.ButtonClick
        ' Vehicle number uses the motor list picker with the same tb and a hand-off.
        tb = t_motoNo
        Dim fo As New FormMotoList
        fo.a = Me
        fo.ShowDialog()
    End Sub

    Private Sub t_drivername_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_drivername.ButtonClick
        ' Driver name is chosen from the user list picker.
        tb = t_drivername
        Dim fo As New FormUserList
        fo.a = Me
        fo.ShowDialog()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            Dim dlf As New IxteTo.DeleteInfo
            ' The search is rerun only when DeleteData2 reports success for the GV selection
            ' against "PlanTrackInfo", so the grid is reloaded with the current criteria.
            If dlf.DeleteData2(GV, "PlanTrackInfo") Then
                b_search_Click(Me, e)
            End If
        Catch ee As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            ' Leaves early on an empty grid because the focused row's cells are read below.
            If GV.RowCount = 0 Then
                Exit Sub
            End If
            Dim f As New FormTrackInfo
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            f.l_Planno.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "配载单号")
            ' The tracking info dialog opens with its save button disabled.
            f.b_save.Enabled = False
            f.ShowDialog()
        Catch ee As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_clear.Click
        ' Empties the criteria controls in GroupControl2; the grid keeps its rows until the next
        ' search.
        IxteTo.FormCss.ClearControl1(Me.GroupControl2)
    End Sub

    Private Sub b_vieworderinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_vieworderinfo.Click
        If GV.RowCount = 0 Then
            Exit Sub
        End If
        Dim f As New AttemperInfo
        Dim planno As String
        planno = GV.GetRowCellValue(GV.FocusedRowHandle, "配载单号")
        Dim dt As DataTable
        Dim da As New AttmeperDA
        ' Single quotes in planno are doubled before the value is quoted. The id of the matching
        ' Attemper record, read from the first column of the first row, is handed to AttemperInfo.
        dt = da.Info("id", " and planno='" + Replace(planno, "'", "''") + "'", "")
        If dt.Rows.Count = 0 Then
            MsgBox("配载信息不存在！")
            Exit Sub
        Else
            f.l_id.Text = dt.Rows(0).Item(0)
            dt = Nothing
            da = Nothing
            f.ShowDialog()
        End If
    End Sub
End Class
