''' <summary>
''' Shows the department list in a grid and is the entry point for adding, editing, deleting and
''' searching departments. Each action ends by calling FormDepartList_Load again, which re-applies
''' button permissions and re-queries the table with the current selstr filter. The Search button
''' builds selstr, so a later refresh, save or delete keeps the last search. Typing in the search
''' box passes a column name to PublicClass.SelectOP instead of re-querying. Every handler shows any
''' exception's description in a message box.
''' </summary>
Public Class FormDepartList
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Extra WHERE clause passed to Info. It is empty for no filter, otherwise it starts with " and
    ''' ".
    ''' </summary>
    Dim selstr As String = ""
    Private Sub FormDepartList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the button. Any other value leaves it as it is.
            If GetRight.GetUserRight("AddDepart") = 0 Then
                b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditDepart") = 0 Then
                b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelDepart") = 0 Then
                b_delete.Enabled = False
            End If
            Dim man As New _
             TalvaRix.DepartInfoDB
            Dim da As New DataTable
            ' selstr persists between calls, so reloading repeats the last search rather than
            ' showing all rows.
            da = man.Info("*", selstr, " order by id")
            Me.Grid.DataSource = da
            Me.GV.Columns(1).SummaryItem.DisplayFormat = "{0}"
            ' Column 1's footer shows the count of loaded rows, formatted as a bare number.
            Me.GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            da.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            Using f As New FormDepartInfo
            ' The dialog receives the focused row's id through its l_id label before it is shown.
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' The list reloads only when the dialog returns Yes. Any other result leaves the grid
            ' untouched.
            If f.ShowDialog = Windows.Forms.DialogResult.Yes Then
                FormDepartList_Load(Me, e)
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Using f As New FormDepartInfo
            If f.ShowDialog = Windows.Forms.DialogResult.Yes Then
                FormDepartList_Load(Me, e)
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Using f As New FormDepartInfo
            f.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' If no id is found, the handler leaves without showing the dialog. Using still
            ' disposes the form.
            If f.l_id.Text = "" Then
                Exit Sub
            End If
            If f.ShowDialog = Windows.Forms.DialogResult.Yes Then
                FormDepartList_Load(Me, e)
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormDepartList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            Dim d As New DeleteInfo
            ' The list reloads only when DeleteData reports True.
            If d.DeleteData(GV, "DepartInfo") Then FormDepartList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim s_t As String = s_type.Text
            ' Single quotes are doubled so the search text stays inside the quoted SQL literal.
            Dim t_t As String = Replace(t_select.Text, "'", "''")
            If s_t.Length = 0 Then
                selstr = ""
            End If
            If s_t.Length > 0 Then
                Dim pc As New PublicClass
                ' On empty text, the filter is cleared but the grid is not reloaded. The next
                ' refresh then shows all rows.
                If StrJudge.Empty(t_select.Text, "查询内容") Then
                    selstr = ""
                    Exit Sub
                End If
                Select Case s_t
                    Case "编号"
                        ' The first three fields match by prefix, while mem matches anywhere. For
                        ' example, typing "A1" with the code option gives "code LIKE 'A1%'".
                        selstr = "code LIKE '" & t_t & "%'"
                    Case "部门名称"
                        selstr = "depart LIKE '" & t_t & "%'"
                    Case "负责人"
                        selstr = "man LIKE '" & t_t & "%'"
                    Case "备注"
                        selstr = "mem LIKE '%" & t_t & "%'"
                End Select
                ' For example, the code clause becomes " and code LIKE 'A1%'", ready to append to
                ' Info's condition.
                selstr = " and " & selstr
            End If
            FormDepartList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            ' Nothing is filtered until both a search type and some text are present.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Dim fie
                Select Case s_type.Text
                    Case "备注"
                        fie = "mem"
                    Case "编号"
                        fie = "code"
                    Case "部门名称"
                        fie = "depart"
                    Case "负责人"
                        fie = "man"
                End Select
                ' Applies the mapped column and the typed text to the grid already loaded, without
                ' a database query.
                PublicClass.SelectOP(Me.Grid, Me.GV, fie, Me.t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
