' Edits a single service record. On load, a positive id in l_id fetches that row through
' CsListDB.Info and fills the client, date, time, content and order-number fields; a blank id
' becomes 0 and the fields stay empty. Save requires the client, date and content to be filled,
' then hands the fields and the current user name to CsListDB.Insert. The client button opens a
' client list dialog. Each handler reports any exception in a message box.
Imports IxteTo.StrOp
Imports IxteTo.PublicInfo
Imports TalvaRix

Public Class FormCsInfo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub FormCsInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String
            id = l_id.Text
            If id = "" Then
                l_id.Text = 0
                id = 0
            End If
            ' CDbl throws on non-numeric text, which lands in the Catch below; zero or a negative
            ' id skips the lookup entirely.
            If CDbl(id) > 0 Then
                Dim perf As New CsListDB()
                Dim DeductTable As DataTable = perf.Info("*", " and id=" & id, "")
                Dim MRow As DataRow
                ' Rows(0) throws if no row matches the id, and the Catch reports it.
                MRow = DeductTable.Rows(0)
                ' The client is shown as "number/name", the same text that save later passes
                ' through LeftStr and RightStr.
                t_client.EditValue = MRow("clientno") + "/" + MRow("clientname")
                t_csdate.EditValue = CType(MRow("cstime"), Date).Date
                t_cstime.EditValue = CType(MRow("cstime"), Date).TimeOfDay
                t_cscontent.EditValue = MRow("cscontent")
                l_orderno.Text = MRow("orderno")

                MRow = Nothing
                perf = Nothing
            End If
        Catch ex As Exception
            MsgBox(Err.Description())
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            If t_client.Text = "" Then
                MsgBox("请输入服务对象！")
                t_client.Focus()
                Exit Sub
            End If

            If t_csdate.Text = "" Then
                MsgBox("请输入服务时间！")
                t_csdate.Focus()
                Exit Sub
            End If

            If t_cscontent.Text = "" Then
                MsgBox("请输入服务内容！")
                t_cscontent.Focus()
                Exit Sub
            End If

            Dim perf As New CsListDB()
            ' The service time is sent as the date text and the time text joined by a single
            ' space.
            perf.Insert(l_id.Text, l_orderno.Text, LeftStr(t_client.Text), RightStr(t_client.Text), t_csdate.Text & " " & t_cstime.Text, ReplaceYH(t_cscontent.Text), UserInfo.UserName)
            perf = Nothing
            MsgBox("保存成功！")
            ' Yes tells a caller using ShowDialog that the record was saved.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description())
        End Try
    End Sub

    Private Sub t_client_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_client.ButtonClick
        Try
            tb = t_client
            Dim MForm As New IxteTo.FormClientList
            MForm.a = Me
            MForm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description())
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub


#End Region

End Class
