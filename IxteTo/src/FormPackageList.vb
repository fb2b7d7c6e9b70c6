''' <summary>
''' Lists package records from PackageInfoDB in a DevExpress grid and lets the user search, add,
''' edit and soft-delete them, or pick one for the form held in a. FormPackageList_Load does the
''' querying: it sets button availability from user rights and reads the rows with the filter in
''' selstr. The search button rebuilds selstr and then calls Load again, as do add, edit, delete and
''' refresh. When a is set, a double-click or Enter on a row writes that row's package into a.tb and
''' closes the form.
''' </summary>
Public Class FormPackageList

    ''' <summary>
    ''' Extra filter passed to da.Info, either empty or starting with " and "; it persists between
    ''' reloads, so refresh, add, edit and delete keep the last search.
    ''' </summary>
    Dim selstr As String = ""
    Dim da As New TalvaRix.PackageInfoDB
    Public a As FormCss

#Region " 页面载入 "
    Private Sub FormPackageList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right of 0 disables the matching button; this runs on every reload, so rights are
            ' re-checked each time.
            If GetRight.GetUserRight("AddPackage") = 0 Then
                b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditPackage") = 0 Then
                b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelPackage") = 0 Then
                b_delete.Enabled = False
            End If

            Dim dt As New DataTable
            dt = da.Info("*", selstr, " order by id")
            Grid.DataSource = dt

            ' The row count is assigned as the footer format text, so 12 rows gives a fixed footer
            ' of "12".
            GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region

#Region " 双点返回值 "
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' Without a target form there is nothing to return, so double-click is ignored.
            If a Is Nothing Then
                Exit Sub
            End If
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "package")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " 查询按钮 "
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim tb As String = t_select.Text
            Dim cb As String = s_type.Text
            ' An empty search type clears the filter, and the reload below then shows every row.
            If cb.Length = 0 Then selstr = ""
            If cb.Length > 0 Then
                Dim obj As New PublicClass
                ' Blank search text clears the filter and exits before reloading, so the grid
                ' keeps its current rows until the next refresh.
                If StrJudge.Empty(t_select.Text, "查询内容") Then
                    selstr = ""
                    Exit Sub
                End If
                Select Case cb
                    ' Doubling single quotes keeps text such as O'Neil (O''Neil) inside the SQL
                    ' literal; this is a prefix match, while the note search matches anywhere.
                    Case "包装方式" : selstr = "package like '" & tb.Replace("'", "''") & "%'"
                    ' Numeric fields go through CDbl, so "12.5" gives "length = 12.5"; non-numeric
                    ' text throws, the message is shown, and selstr keeps its old value.
                    Case "长" : selstr = "length = " & CDbl(tb) & ""
                    Case "宽" : selstr = "width = " & CDbl(tb) & ""
                    Case "高" : selstr = "height = " & CDbl(tb) & ""
                    Case "体积" : selstr = "VOL = " & CDbl(tb) & ""
                    Case "备注" : selstr = "mem like '%" & tb.Replace("'", "''") & "%'"
                End Select
                ' For example, width 30 yields " and width = 30", appended to Info's query.
                selstr = " and " & selstr
            End If
            FormPackageList_Load(Me, e)
            Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter (character 13) acts like a double-click, so keyboard users can pick a row.
        If e.KeyChar = Chr(13) Then
            Grid_DoubleClick(sender, e)
        End If
    End Sub
#End Region

#Region " 新增 "
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Using w As New FormPackageInfo
                ' The list is reloaded only when the dialog returns Yes.
                If w.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    FormPackageList_Load(Me, e)
                End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " 编辑 "
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Using w As New FormPackageInfo
                ' The focused row's id goes to the dialog through l_id; an empty id means no row
                ' is focused, so the dialog is not shown.
                w.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
                If w.l_id.Text = "" Then
                    Exit Sub
                End If
                If w.ShowDialog = Windows.Forms.DialogResult.Yes Then

                    FormPackageList_Load(Me, e)
                End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " 刷新 "
    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormPackageList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " 删除 "
    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            ' With no selected rows there is nothing to delete.
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim obj As New PublicClass
            Dim mup As New IxteTo.UpdateData.MassUpdate
            If PublicClass.DeleteYesNo Then
                ' Rows are marked isdel=1 with the current user and time rather than removed;
                ' MassUpdate receives the grid and a statement ending in "where id in".
                mup.Update(GV, "update packageInfo set isdel=1, updtuser='" & IxteTo.PublicInfo.UserInfo.UserName & "',updtdate='" & Now & "' where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' Reload runs whether or not deletion was confirmed.
            FormPackageList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region " 退出 "
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region

#Region " 即时查询 "
    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            ' Filters the grid's rows as the user types, without querying the database; the
            ' Chinese field label is mapped to its column name for SelectOP.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Dim cb As String
                Select Case s_type.Text
                    Case "备注" : cb = "mem"
                    Case "包装方式" : cb = "package"
                    Case "长" : cb = "length"
                    Case "宽" : cb = "width"
                    Case "高" : cb = "height"
                    Case "体积" : cb = "VOL"
                End Select
                PublicClass.SelectOP(Grid, GV, cb, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region



End Class
