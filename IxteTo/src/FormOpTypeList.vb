' Lists operation types in a DevExpress grid so the user can search, add, edit or soft-delete
' them, or pick one for another form. Every change path re-runs FormOpTypeList_Load, which
' rechecks rights and requeries through the OpTypeDB field using the shared filter in selstr. Add
' and edit open FormOpTypeInfo and reload only when it returns Yes. When the public field a is
' set, double-click or Enter copies the focused opType into a.tb and closes.
Imports System.Data.DataSet
Imports Microsoft.VisualBasic
Imports System.Windows.Forms.CheckBox
Imports DevExpress.XtraEditors
Imports TalvaRix

Public Class FormOpTypeList
    ''' <summary>
    ''' Extra WHERE text appended by da.Info; empty means no filter, otherwise a prefix match built
    ''' by b_select_Click.
    ''' </summary>
    Private selstr As String = ""
    Private da As New OpTypeDB
    ''' <summary>
    ''' Form that receives the chosen type; while it is Nothing, double-click and Enter do nothing.
    ''' </summary>
    Public a As FormCss

    ''' <summary>
    ''' Also called directly as the reload routine by search, add, edit, refresh and delete, so
    ''' rights are rechecked each time.
    ''' </summary>
    Private Sub FormOpTypeList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '添加
            If GetRight.GetUserRight("AddOpType") = 0 Then b_add.Enabled = False
            '编辑
            If GetRight.GetUserRight("EditOpType") = 0 Then b_edit.Enabled = False
            '删除
            If GetRight.GetUserRight("DelOpType") = 0 Then b_delete.Enabled = False

            Dim dt As New DataTable
            ' Rows come back ordered by id and narrowed by selstr.
            dt = da.Info("*", selstr, " order by id")
            Grid.DataSource = dt
            GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            If a Is Nothing Then Exit Sub
            ' Only the opType column is handed back, and the form closes right after.
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "opType")
            Me.Close()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim temp As String
            temp = t_select.Text
            If temp.Length = 0 Then
                selstr = ""
            End If
            If temp.Length > 0 Then
                ' Single quotes are doubled before embedding, so typing O'Ne yields " and optype
                ' like 'O''Ne%'", matching types that start with that text.
                selstr = " and optype like '" & temp.Replace("'", "''") & "%'"
            End If
            FormOpTypeList_Load(Me, e)
            Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter in the grid behaves like a double-click on the focused row.
        If e.KeyChar = ChrW(Keys.Enter) Then Grid_DoubleClick(sender, e)
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim folist As New FormOpTypeInfo
            ' FormOpTypeInfo must return DialogResult.Yes to trigger a reload; any other result
            ' leaves the grid as is.
            If folist.ShowDialog() = DialogResult.Yes Then
                FormOpTypeList_Load(Me, e)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim folist As New FormOpTypeInfo
            folist.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' With no id from the focused row the dialog is not shown.
            If folist.l_id.Text = "" Then Exit Sub
            If folist.ShowDialog() = DialogResult.Yes Then
                FormOpTypeList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormOpTypeList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim das As New PublicClass
            ' This local da shadows the form's OpTypeDB field within this method.
            Dim da As New IxteTo.UpdateData.MassUpdate
            '确认是否删除
            If PublicClass.DeleteYesNo() Then
                ' Selected rows are flagged with isdel=1 rather than removed.
                da.Update(GV, "update opType set isdel=1 where id in", CStr(0))
                PublicClass.DeleteSuccess()

            End If
            ' Reload runs even when the user declines the confirmation.
            FormOpTypeList_Load(Me, e)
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

    Private Sub t_select_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            If t_select.Text.Length > 0 Then
                ' Live filtering on the optype column as the user types; clearing the box does not
                ' call it.
                PublicClass.SelectOP(Grid, GV, "optype", t_select.Text)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
