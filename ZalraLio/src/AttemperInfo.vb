' Shows one plan record, chosen by the id the caller puts in l_id before the form loads. The
' record's fields fill the editors, and the Start, Finish and track buttons are enabled or
' disabled by user rights and by the record's state. Two grids are keyed by the plan number shown
' in t_planNo: Grid1 lists cargo rows and Grid2 lists track entries. When the start or finish
' dialog returns Yes, the whole load runs again. Adding or deleting a track entry only touches the
' track grid.
Imports TalvaRix
Imports IxteTo

Public Class AttemperInfo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' da reads the plan record and its cargo lines, while da2 reads the track entries.
    ''' </summary>
    Dim da As New TalvaRix.AttmeperDA
    Dim da2 As New TalvaRix.PlanTrackDB
#End Region

    Private Sub AttemperInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim id As String
        Try
            ' A right value of 0 disables the matching buttons. This runs on every load, including
            ' reloads after start or finish.
            If IxteTo.GetRight.GetUserRight("AttemperStart") = 0 Then
                b_Start.Enabled = False
            End If
            If IxteTo.GetRight.GetUserRight("AttemperFinish") = 0 Then
                b_finish.Enabled = False
            End If
            If IxteTo.GetRight.GetUserRight("AttemperTrace") = 0 Then
                b_addTrack.Enabled = False
                b_subTrack.Enabled = False
            End If
            id = l_id.Text

            dt = New DataTable
            ' The label becomes "0" but id stays empty, so no record is read and only the grids
            ' refresh.
            If id.Length = 0 Then
                l_id.Text = "0"
            End If
            If id.Length > 0 Then
                ' The id is joined into the filter unquoted, so it must be numeric text. If no row
                ' matches, Rows(0) raises and the Catch shows the message.
                dt = da.Info("*", " and id=" & id, "")
                With dt.Rows(0)
                    Me.t_planNo.EditValue = .Item("planNo")
                    Me.t_motoNo.EditValue = .Item("motorNo")
                    Me.t_driver.EditValue = .Item("driver")
                    Me.t_retinue.EditValue = .Item("retinue")
                    Me.t_des.EditValue = .Item("des")
                    Me.t_dep.EditValue = .Item("dep")

                    Me.t_loadvol.EditValue = .Item("loadVol")
                    Me.t_loadwt.EditValue = .Item("loadWt")
                    Me.t_plantime.EditValue = .Item("plantime")

                    Me.t_starttime.EditValue = .Item("starttime")
                    Me.t_finishtime.EditValue = .Item("finishtime")
                    Me.t_state.EditValue = .Item("state")

                    Me.t_mlg.EditValue = .Item("mlg")
                    Me.t_oil.EditValue = .Item("oil")

                    ' State 1 disables Start and state 2 disables both Start and Finish. Any other
                    ' value keeps the raw state set just above.
                    Select Case .Item("state")
                        Case 0
                            Me.t_state.EditValue = "待配载"
                        Case 1
                            Me.t_state.EditValue = "已发车"
                            Me.b_Start.Enabled = False
                        Case 2
                            Me.t_state.EditValue = "已送达"
                            Me.b_Start.Enabled = False
                            Me.b_finish.Enabled = False
                    End Select

                End With
                dt.Dispose()
            End If

            ' Both grids are refreshed after t_planNo is filled because their filters read it.
            Me.b_refurbish1.PerformClick()
            Me.b_refurbish2.PerformClick()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
    End Sub

    Private Sub b_refurbish1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish1.Click
        ' Single quotes are doubled so the plan number stays inside the string literal.
        Dim where As String = " and 配载单号='" & Replace(t_planNo.Text, "'", "''") & "' "
        Grid1.DataSource = da.SearchCargo2("*", where, "order by 订单编号 ")

        ' Columns are hidden by position, so this depends on the column order SearchCargo2
        ' returns.
        GV1.Columns.Item(0).Visible = False
        GV1.Columns.Item(11).Visible = False
        GV1.Columns.Item(12).Visible = False
    End Sub

    Private Sub b_searchorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchorder.Click
        Dim fm As New FormOrderInfo
        Dim order As New TalvaRix.OrderInfoDB
        Dim dt As DataTable
        ' Prefixing "" turns an empty cell into an empty string. If no order matches, nothing
        ' opens.
        dt = order.Info("id", " and orderno='" & Replace("" & GV1.GetRowCellValue(GV1.FocusedRowHandle, "订单编号"), "'", "''") & "'", "")
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        fm.l_id.Text = dt.Rows(0).Item(0)
        fm.ShowDialog()
        dt = Nothing
        order = Nothing
    End Sub

    Private Sub b_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Start.Click
        Dim fm As New FormStart
        fm.l_id.Text = Me.l_id.Text
        ' Yes reloads the form so the new state and button enabling are shown.
        If fm.ShowDialog = DialogResult.Yes Then
            Me.AttemperInfo_Load(sender, e)
        End If
    End Sub

    Private Sub b_finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_finish.Click
        Dim fm As New FormFinish
        fm.l_id.Text = Me.l_id.Text
        If fm.ShowDialog = DialogResult.Yes Then
            Me.AttemperInfo_Load(sender, e)
        End If
    End Sub

    Private Sub b_addTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addTrack.Click
        Dim fm As New FormTrackInfo
        fm.l_Planno.Text = t_planNo.Text
        If fm.ShowDialog = DialogResult.Yes Then
            Me.b_refurbish2.PerformClick()
        End If
    End Sub

    Private Sub b_refurbish2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish2.Click
        Try
            Dim the_where, show_what As String
            ' id comes first so that column 0 can be hidden below.
            show_what = " id as id ,State as 跟踪状态 ,info as 跟踪描述, TrackTime as 发生时间, mem as 备注 "

            the_where = " and PlanNO='" & Replace(t_planNo.Text, "'", "''") & "' "
            Grid2.DataSource = da2.Info(show_what, the_where, "order by id ")

            GV2.Columns.Item(0).Visible = False
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_subTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_subTrack.Click
        Try
            ' With an empty grid there is nothing to delete, so the handler exits.
            If GV2.RowCount = 0 Then Exit Sub
            Dim publicUse As New IxteTo.PublicClass
            Dim update As New IxteTo.UpdateData.MassUpdate

            If PublicClass.DeleteYesNo() = True Then
                ' Rows are not removed; they are flagged isdel=1 with the user and time. The 0
                ' argument matches the position of the id column in GV2.
                update.Update(GV2, "update PlanTrackInfo set isdel=1, updtuser='" & Replace(IxteTo.PublicInfo.UserInfo.UserName, "'", "''") & "',updttime='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
                ' Deleted rows are dropped from the grid directly, without a new query.
                GV2.DeleteSelectedRows()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Edit.Click
        If GV2.RowCount = 0 Then Exit Sub
        Dim frm As New FormTrackInfo
        frm.l_id.Text = GV2.GetRowCellValue(GV2.FocusedRowHandle, "id")
        frm.l_Planno.Text = t_planNo.Text
        ' Save is disabled, so the dialog only views the entry, and the grid is not refreshed
        ' afterward.
        frm.b_save.Enabled = False
        frm.ShowDialog()
    End Sub

    Private Sub XtraTabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XtraTabControl1.Click
        ' Clicking the tab control reloads tracks only when the page named "Track" is selected.
        If XtraTabControl1.SelectedTabPage.Name = "Track" Then
            Me.b_refurbish2.PerformClick()
        End If
    End Sub

End Class
