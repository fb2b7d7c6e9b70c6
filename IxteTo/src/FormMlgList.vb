''' <summary>
''' Lists records from the mlgInfo table in a DevExpress grid and lets the user pick one, query,
''' add, edit or soft-delete. On load, the add, edit and delete buttons are disabled according to
''' user rights. The grid then shows the shared cached table S_MlgDt, which search fills when it is
''' empty. The query button builds a filter into selstr and shows a separate result that leaves the
''' cache alone. Add and edit open FormMlgInfo and reload only when it returns DialogResult.Yes.
''' Double-click or Enter copies the focused row's mlg value into the calling form's tb and closes
''' this form.
''' </summary>
Public Class FormMlgList

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Collects " and ..." filter clauses for one query. It is reset to "" after each query,
    ''' whether it succeeds or fails, so search normally loads every row.
    ''' </summary>
    Private selstr As String = ""
    Dim da As New TalvaRix.MlgInfoDB
    ''' <summary>
    ''' Set by the caller; while Nothing, picking a row does nothing.
    ''' </summary>
    Public a As FormCss

    '窗体加载
    Private Sub FormMlgList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '权限控制
            If GetRight.GetUserRight("AddMlg") = 0 Then '新增
                Me.b_add.Enabled = False
            End If
            If GetRight.GetUserRight("EditMlg") = 0 Then '修改
                Me.b_edit.Enabled = False
            End If
            If GetRight.GetUserRight("DelMlg") = 0 Then '删除
                Me.b_delete.Enabled = False
            End If
            ' search both fills the cache and binds the grid, so returning here skips binding
            ' twice.
            If S_MlgDt.Rows.Count = 0 Then
                search()
                Exit Sub
            End If
            Grid.DataSource = S_MlgDt
            ' The footer of column 1 shows the row count as text, e.g. 42 rows gives "42".
            GV.Columns.Item(1).SummaryItem.DisplayFormat = S_MlgDt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '双击
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            If a Is Nothing Then Exit Sub
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "mlg")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '查询
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim dt As New DataTable
            If t_des.Text <> "" Then
                ' Single quotes are doubled before going into the SQL, e.g. O'Hare becomes
                ' O''Hare; t_des filters start and t_dep filters arrive.
                selstr = selstr + " and start like '%" & Replace(t_des.Text, "'", "''") & "%'"
            End If
            If t_dep.Text <> "" Then
                selstr = selstr + " and arrive like '%" & Replace(t_dep.Text, "'", "''") & "%'"
            End If
            If t_mlg.Text <> "" Then
                ' CDec throws on non-numeric text, which the Catch handles by clearing selstr.
                ' Formatting with InvariantCulture always writes a "." decimal point in the SQL,
                ' e.g. 12.5.
                selstr = selstr + " and  mlg = " & CDec(t_mlg.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
            End If
            ' The result is not stored in S_MlgDt, so the cache keeps the unfiltered rows.
            dt = da.Info("*", selstr, " order by id")
            Grid.DataSource = dt
            GV.Columns.Item(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
            Grid.Focus()
            selstr = ""
        Catch ex As Exception
            selstr = ""
            MsgBox(Err.Description)
        End Try
    End Sub
    'Enter
    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' ChrW(13) is Enter, which picks the row just as a double-click does.
        If e.KeyChar = ChrW(13) Then
            Grid_DoubleClick(sender, e)
        End If
    End Sub
    '增加
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim FrM As New FormMlgInfo
            If FrM.ShowDialog = DialogResult.Yes Then
                search()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '修改
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim FrM As New FormMlgInfo
            ' An empty id means no row is focused, so the dialog is not shown.
            FrM.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            If FrM.l_id.Text = "" Then Exit Sub
            If FrM.ShowDialog = DialogResult.Yes Then
                search()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '刷新
    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            search()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '删除
    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim PC As New PublicClass
            Dim Update As New IxteTo.UpdateData.MassUpdate
            If PC.DeleteYesNo = True Then
                ' This is a soft delete: it sets isdel and records the user, with quotes doubled,
                ' and the current time. The statement stops at "where id in", and the grid is
                ' passed to MassUpdate.Update with it.
                Update.Update(GV, "update mlgInfo set isdel=1 , updtuser='" & Replace(PublicInfo.UserInfo.UserName, "'", "''") & "',updtdate='" & Now() & "'  where id in", 0)
                PC.DeleteSuccess()
            End If
            ' The list is reloaded even when the user declines the delete.
            search()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '退出
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '实时查询
    Private Sub t_des_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_des.EditValueChanged
        Try
            If t_des.Text <> "" Then
                PublicClass.SelectOP(Grid, GV, "start", t_des.Text)
            End If
            ' Once all three boxes are empty again, the grid goes back to the full cached table.
            If t_des.Text = "" And t_dep.Text = "" And t_mlg.Text = "" And S_MlgDt.Rows.Count > 0 Then
                Grid.DataSource = S_MlgDt
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_dep_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_dep.EditValueChanged
        Try
            If t_dep.Text <> "" Then
                PublicClass.SelectOP(Grid, GV, "arrive", t_dep.Text)
            End If
            If t_des.Text = "" And t_dep.Text = "" And t_mlg.Text = "" And S_MlgDt.Rows.Count > 0 Then
                Grid.DataSource = S_MlgDt
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_mlg_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_mlg.EditValueChanged
        Try
            ' When all boxes are cleared, the load handler runs again; this rechecks rights and
            ' rebinds the cache. Any text in t_mlg just shows the full cache, with no live filter.
            If t_des.Text = "" And t_dep.Text = "" And t_mlg.Text = "" And S_MlgDt.Rows.Count > 0 Then
                FormMlgList_Load(sender, e)
            End If
            If t_mlg.Text <> "" Then
                Grid.DataSource = S_MlgDt
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '刷新
    Function search()
        Try
            ' Replaces the shared S_MlgDt with a fresh load. selstr is usually "" here, so all
            ' rows are returned in id order.
            S_MlgDt = da.Info("*", selstr, " order by id")
            Grid.DataSource = S_MlgDt
            GV.Columns.Item(1).SummaryItem.DisplayFormat = S_MlgDt.Rows.Count
            GV.Columns.Item(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

End Class
