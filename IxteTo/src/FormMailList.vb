' Shows mail settings in a grid and reloads it after each change. The add, edit and delete buttons
' are enabled according to the user's rights. Add and edit open FormMailInfo as a dialog, and
' delete marks the selected rows with isdel=1 after the user confirms.
Imports TalvaRix

Public Class FormMailList

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormMailList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A right value of 0 disables the button, and the grid reload does not re-enable it.
        If GetRight.GetUserRight("AddMail") = 0 Then b_add.Enabled = False
        If GetRight.GetUserRight("EditMail") = 0 Then b_edit.Enabled = False
        If GetRight.GetUserRight("DelMail") = 0 Then b_delete.Enabled = False
        Dim D As New MailSetDB
        Grid.DataSource = D.Info("id,email", "", "order by id")
        D = Nothing
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Dim F As New FormMailInfo
        If F.ShowDialog = DialogResult.Yes Then
            ' The grid reloads only when the dialog returns Yes.
            FormMailList_Load(Me, e)
        End If
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Dim F As New FormMailInfo
        ' The id of the focused row reaches the dialog through the text of its l_id label.
        F.l_id.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "id"))
        If F.ShowDialog = DialogResult.Yes Then
            FormMailList_Load(Me, e)
        End If
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        FormMailList_Load(Me, e)
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            ' With no rows selected, the user gets no prompt and the grid is not reloaded.
            If GV.SelectedRowsCount = 0 Then
                Exit Sub
            End If
            Dim P As New PublicClass
            Dim M As New UpdateData.MassUpdate
            If PublicClass.DeleteYesNo() Then
                M.Update(GV, "update mailset set isdel=1 where id in", CStr(0))
                PublicClass.DeleteSuccess()
            End If
            ' The grid reloads even when the user declines the deletion.
            FormMailList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
