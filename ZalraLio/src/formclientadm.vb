' Lists client records in a DevExpress grid and lets the user search, add, view, edit, soft-delete
' and open a related form for the focused client. The load handler is the single refresh path:
' every other handler that changes data or the filter calls it again. Search and load share the
' selstr field, so a filter set by a search stays in force for later refreshes until a new search
' clears it. User rights are read on load and before editing to turn buttons off.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports TalvaRix.DataAccess
Imports IxteTo.StrJudge
Imports IxteTo.UpdateData
Imports IxteTo.PublicClass
Imports IxteTo.GetRight
Imports IxteTo
Imports IxteTo.PublicInfo

Public Class FormClientAdm
    ''' <summary>
    ''' Filter fragment passed to da.Info on each load; an empty string means no filter.
    ''' </summary>
    Dim selstr As String = ""
    Public a As IxteTo.FormCss
    Dim da As New TalvaRix.ClientInfoDB

    ''' <summary>
    ''' Also called directly by other handlers to rebuild the grid with the current selstr.
    ''' </summary>
    Private Sub FormClientAdm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the matching button; any other value leaves it enabled.
            If GetUserRight("AddClientAdm") = 0 Then
                b_add.Enabled = False
            End If
            If GetUserRight("DelClientAdm") = 0 Then
                b_delete.Enabled = False
            End If
            Dim dt As New DataTable
            dt = da.Info("*", selstr, " order by id")
            Grid.DataSource = dt
            ' The second column's footer shows the row count of the freshly loaded table.
            GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            ' Single quotes are doubled so the search text can sit inside the quoted SQL literals
            ' built below.
            Dim str As String = Replace(t_select.Text, "'", "''")
            Dim selType As String = s_type.Text

            ' With no search type chosen, the filter is cleared and the reload below shows all
            ' rows.
            If selType.Length = 0 Then selstr = ""
            If selType.Length > 0 Then
                Dim ec As New PublicClass
                ' Empty search text clears the filter but leaves by Exit Try, so the grid keeps
                ' its old rows until the next refresh.
                If Empty(t_select.Text, "查询内容") Then
                    selstr = ""
                    Exit Try
                End If
                ' Each option picks one column; most match a prefix or a substring, while the
                ' client type needs an exact match. For example, the code option with text A'B
                ' gives code like 'A''B%'.
                Select Case selType
                    Case "助记符"
                        selstr = "mnemonic like '" & str & "%'"
                    Case "代码"
                        selstr = "code like '" & str & "%'"
                    Case "客户名称"
                        selstr = "company like '%" & str & "%'"
                    Case "客户类型"
                        selstr = "type = '" & str & "'"
                    Case "联系人"
                        selstr = "man like '%" & str & "%'"
                    Case "地址"
                        selstr = "addr like '%" & str & "%'"
                    Case "备注"
                        selstr = "mem like '%" & str & "%'"
                End Select
                ' The leading " and " is added here, so with the example the filter becomes " and
                ' code like 'A''B%'".
                selstr = " and " & selstr
            End If
            FormClientAdm_Load(Me, e)
            Grid.Focus()
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim fc As New IxteTo.FormClientInfo
            ' The list is reloaded only when the dialog returns Yes.
            If fc.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                FormClientAdm_Load(Me, e)
            End If
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            If GV.SelectedRowsCount = 0 Then
                Exit Try
            End If
            Dim fc As New IxteTo.FormClientInfo
            ' The client form is told which record to show through its id label, taken from the
            ' focused row.
            fc.l_id.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "id"))
            ' Without the edit right the record still opens, but its save button is disabled.
            If GetUserRight("EditClientAdm") = 0 Then
                fc.b_save.Enabled = False
            End If
            If fc.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                FormClientAdm_Load(Me, e)
            End If
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormClientAdm_Load(Me, e)
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then
                Exit Try
            End If
            Dim ec As New PublicClass
            Dim md As New MassUpdate
            If DeleteYesNo() Then
                ' This is a soft delete: rows are flagged with isdel=1 and stamped with the
                ' current user and time. The statement ends at "where id in" and is passed to
                ' MassUpdate together with the grid.
                md.Update(GV, "update ClientInfo set isdel=1, updtuser='" & Replace(UserInfo.UserName, "'", "''") & "',updtdate='" & Now & "' where id in", 0)
                DeleteSuccess()
            End If
            ' The reload runs even when the user declines the delete.
            FormClientAdm_Load(Me, e)
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
            Me.Dispose()
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim cs As New FormCsAdm
            ' The related form gets the focused row's second and third column values joined by
            ' "/".
            cs.t_client.Text = GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(1)) + "/" + GV.GetRowCellValue(GV.FocusedRowHandle, GV.Columns(2))
            If cs.t_client.Text = "" Then
                Exit Try
            End If
            cs.ShowDialog()
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If GV.SelectedRowsCount = 0 Then
                Exit Try
            End If
            Dim fc As New IxteTo.FormClientInfo
            fc.l_id.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "id"))
            ' This opens the same client form as edit, but read-only, whatever the user's rights.
            fc.b_save.Enabled = False
            If fc.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                FormClientAdm_Load(Me, e)
            End If
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
