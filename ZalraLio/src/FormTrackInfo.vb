' Shows one plan-tracking record or enters a new one. A non-empty l_id at load puts the form in
' view mode, where the record is read through PlanTrackDB and saving is disabled. An empty id
' leaves the fields blank, and saving inserts a row from them and closes the form.
Imports TalvaRix
Imports IxteTo
Imports DevExpress.XtraEditors
Public Class FormTrackInfo
    Inherits IxteTo.FormCss
#Region "参数"
    Dim da As New PlanTrackDB
#End Region

    Private Sub FromTraceInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' str_ID is read before the "0" default below, so an empty id still skips the lookup.
        Dim str_ID As String = l_id.Text
        Dim dt As New DataTable
        If str_ID.Length = 0 Then
            l_id.Text = "0"
        End If
        If str_ID.Length > 0 Then
            ' CLng lets only a number reach the filter text, and non-numeric text throws; a
            ' missing record makes Rows(0) fail.
            dt = da.Info("*", " and id=" & CLng(str_ID).ToString(), "")
            With dt.Rows(0)
                l_Planno.Text = .Item("planno")
                t_tracestate.EditValue = .Item("state")
                t_tracedes.EditValue = .Item("info")
                ' tracktime is split across the date and time editors, and saving joins them again
                ' with a space.
                t_tracedate.EditValue = CDate(.Item("tracktime")).Date
                t_tracetime.EditValue = CDate(.Item("tracktime")).TimeOfDay
                t_mem.EditValue = .Item("mem")
            End With
            b_save.Enabled = False
            dt.Dispose()
        End If
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Exiting and closing both return Yes, so the caller sees the same result either way.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub FromTraceInfo_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            ' An empty date defaults to now, while an empty time stays blank.
            If t_tracedate.Text = "" Then t_tracedate.DateTime = Now
            Dim str_ID As String = l_id.Text
            Dim planno As String = l_Planno.Text
            Dim tracestate As String = StrOp.ReplaceYH(t_tracestate.Text)
            Dim tracedes As String = StrOp.ReplaceYH(t_tracedes.Text)
            Dim tracktime As String = t_tracedate.Text & " " & t_tracetime.Text
            Dim Mem As String = StrOp.ReplaceYH(t_mem.Text)
            Dim username As String = PublicInfo.UserInfo.UserName

            ' This always inserts a row and never updates the record that was loaded.
            da.Insert(planno, tracestate, tracedes, tracktime, Mem, username)
            Me.Close()
        Catch ex As Exception
            ' Any failure leaves the form open and shows the error text.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
