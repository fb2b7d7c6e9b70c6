' Collects an order trace entry, validates it, passes it to the owning order list form through
' frm, then closes. Only the save path hands data back, and cancelling adds nothing.
Imports IxteTo

Public Class FormAddOrderTrace

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The caller must assign this before save is clicked, or the call at the end of validation
    ''' fails into the catch block.
    ''' </summary>
    Friend frm As FormOrderList
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim tracestate, tracedes, datetime, tracedate, tracetime, mem As String
            tracestate = StrOp.ReplaceYH(Me.t_tracestate.Text)
            tracedes = StrOp.ReplaceYH(Me.t_tracedes.Text)
            tracedate = Me.t_tracedate.Text
            tracetime = Me.t_tracetime.Text
            mem = StrOp.ReplaceYH(Me.t_mem.Text)

            If StrJudge.Empty(tracestate, "跟踪状态") Then Exit Sub
            If StrJudge.Empty(tracedes, "跟踪描述") Then Exit Sub
            If StrJudge.Empty(tracedate, "发生时间") Then Exit Sub
            ' The time is joined after the date with a space, and the time itself is never checked
            ' for blank. CDate throws on unparsable text, which the catch reports.
            datetime = tracedate + " " + tracetime
            If StrJudge.DateYesNo(CDate(datetime), "发生时间") Then Exit Sub

            Me.frm.AddOrderTrace(tracestate, tracedes, datetime, mem)

            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
