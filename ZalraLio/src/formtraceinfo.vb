' Shows one order trace record in a dialog and saves edits to it. On load, the id from the l_id
' label is used to look up the record through OrderTraceDB and fill the editors. Save collects the
' editor text and the current user code and passes them to OrderTrace.SaveUpdateInfo. Save, Exit
' and closing the form all end with DialogResult Yes.
Imports TalvaRix
Imports MelleNex
Imports IxteTo
Public Class FormTraceInfo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub
#End Region

    Private Sub FromTraceInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim l_id As String
        l_id = Me.l_id.Text
        Dim dt As New DataTable
        ' The local copy of the id stays empty, so the lookup below is skipped and a later save
        ' reads "0" as the id.
        If l_id.Length = 0 Then
            Me.l_id.Text = "0"
        End If

        If l_id.Length > 0 Then
            Dim traceDB As New OrderTraceDB
            ' CLng turns the id text into a number before it is joined into the filter, so an id
            ' that is not numeric raises an error.
            dt = traceDB.Info("*", " and id=" & CLng(l_id), "")
            If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                Me.l_orderno.Text = .Item("orderno")
                Me.t_tracestate.EditValue = .Item("tracestate")
                Me.t_tracedes.EditValue = .Item("tracedes")
                ' One tracedate value fills both editors: its date part here and its time of day
                ' on the next line.
                Me.t_tracedate.EditValue = CType(.Item("tracedate"), Date).Date
                Me.t_tracetime.EditValue = CType(.Item("tracedate"), Date).TimeOfDay
                Me.t_mem.EditValue = .Item("mem")
            End With
            End If
            dt.Dispose()
        End If
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub FromTraceInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim l_id As String
            l_id = Me.l_id.Text
            Dim orderno, mem, caozuoren As String


            orderno = Me.l_orderno.Text


            Dim tracestate, tracedes As String
            ' Only the state, description and memo pass through StrOp.ReplaceYH; the date and time
            ' go as the editors show them.
            tracestate = StrOp.ReplaceYH(Me.t_tracestate.Text)
            tracedes = StrOp.ReplaceYH(Me.t_tracedes.Text)
            Dim tracedate, tracetime As String
            tracedate = Me.t_tracedate.Text
            tracetime = Me.t_tracetime.Text
            mem = StrOp.ReplaceYH(Me.t_mem.Text)
            caozuoren = PublicInfo.UserInfo.UserCode

            Dim trace As MelleNex.OrderTrace
            trace = New MelleNex.OrderTrace
            ' Only a True result sets DialogResult; otherwise the dialog stays open for another
            ' try.
            If trace.SaveUpdateInfo(l_id, orderno, tracestate, tracedes, tracedate, tracetime, mem, caozuoren, Me.GroupControl5) = True Then
                Me.DialogResult = DialogResult.Yes
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
