' Shows one mail-settings record in four editors and saves edits back through MailSetDB. On load,
' the id in l_id selects the record, and columns 1 to 4 of its first row fill t1 to t4; save sends
' l_id and the four texts to MailSetDB.save.
Imports TalvaRix

Partial Public Class FormMailInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormMailInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


        Dim tempid As String
        tempid = l_id.Text


        ' An empty id becomes 0, so nothing is loaded and the editors keep their defaults.
        If (tempid = "") Then
            l_id.Text = 0
            tempid = 0
        End If

        ' Non-numeric text makes CDbl throw, and the Catch shows the error; "5" loads record 5.
        If CDbl(tempid) > 0 Then
            Dim mst As New MailSetDB

            Dim dtbm As DataTable = mst.Info("*", " and id=" & tempid, "")

            Dim drowm As DataRow

            ' Rows(0) throws when no row matches, which the Catch reports.
            drowm = dtbm.Rows(0)
            t1.EditValue = drowm.Item(1)
            t2.EditValue = drowm.Item(2)
            t3.EditValue = drowm.Item(3)
            t4.EditValue = drowm.Item(4)


            drowm = Nothing
            mst = Nothing
        End If


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim mst As New MailSetDB
            mst.save(l_id.Text, t1.Text, t2.Text, t3.Text, t4.Text)
            mst = Nothing
            MsgBox("保存成功！")
            ' Under ShowDialog this closes the form with Yes; a failed save leaves it open.
            DialogResult = System.Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MsgBox("保存出错：" & Err.Description)

        End Try
    End Sub
End Class
