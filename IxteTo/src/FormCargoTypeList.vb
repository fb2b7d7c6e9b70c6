' Shows cargo types in a grid and lets users add, edit and soft-delete them, with each button
' enabled only if the user holds the matching right. Every change and search reloads the grid
' through FormCargoType_Load, which reads the filter that b_select_Click stores in selstr. When a
' is set, double-click or Enter copies the focused cargo type into a.tb and closes the form.
Imports KHLibrary
Imports TalvaRix
Public Class FormCargoTypeList
    Inherits IxteTo.FormCss
    ''' <summary>
    ''' Holds the current filter, either empty or an " and cargotype like ..." clause, so the filter
    ''' survives reloads after add, edit, delete and refresh.
    ''' </summary>
    Dim selstr As String = ""
    Dim da As New CargoTypeDB()
    Public a As FormCss
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Sub FormCargoType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the button; any other value leaves it as designed.
            If GetRight.GetUserRight("AddCargoType") = 0 Then Me.b_add.Enabled = False
            If GetRight.GetUserRight("EditCargoType") = 0 Then Me.b_edit.Enabled = False
            If GetRight.GetUserRight("DelCargoType") = 0 Then Me.b_delete.Enabled = False

            Dim dt As New DataTable
            ' All columns are read with the current selstr filter and ordered by id.
            dt = da.Info("*", selstr, " order by id")

            Grid.DataSource = dt
            GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType() = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' With no a set, double-click and Enter do nothing.
            If a Is Nothing Then
                Exit Sub
            End If
            a.tb.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "cargoType"))
            Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try
            Dim tmp As String = t_select.Text

            If tmp.Length = 0 Then selstr = ""
            ' Doubling quotes keeps the typed text inside the SQL literal, and the trailing %
            ' makes this a prefix match: typing O'Ne gives " and cargotype like 'O''Ne%'".
            If tmp.Length > 0 Then selstr = " and cargotype like '" & tmp.Replace("'", "''") & "%'"
            FormCargoType_Load(Me, e)
            Grid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Chr(13) is the Enter key, so Enter picks the row just like a double-click.
        If e.KeyChar = Chr(13) Then
            Grid_DoubleClick(sender, e)
        End If
    End Sub
    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Using ff As FormCargoTypeInfo = New FormCargoTypeInfo
            ' The grid reloads only when the dialog returns Yes, so a cancelled dialog leaves the
            ' list untouched.
            If ff.ShowDialog() = DialogResult.Yes Then
                FormCargoType_Load(Me, e)
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Using ff As FormCargoTypeInfo = New FormCargoTypeInfo
            ff.l_id.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "id"))
            ' An empty id means there is no record to edit, so the dialog is never shown.
            If ff.l_id.Text = "" Then
                Exit Sub
            End If
            If ff.ShowDialog() = DialogResult.Yes Then
                FormCargoType_Load(Me, e)
            End If
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try
            FormCargoType_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try
            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim pubf As New PublicClass()
            Dim up As New UpdateData.MassUpdate()
            If PublicClass.DeleteYesNo() Then
                ' Selected rows are marked with isdel=1 rather than removed from the table.
                up.Update(GV, "update CargoType set isdel=1 where id in", 0)
                PublicClass.DeleteSuccess()
            End If
            ' The reload runs even when the user declines the delete.
            FormCargoType_Load(Me, e)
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
    ''' <summary>
    ''' This runs on every keystroke but never changes selstr; only b_select applies the filter to
    ''' the query.
    ''' </summary>
    Private Sub t_select_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Try
            If t_select.Text.Length > 0 Then
                PublicClass.SelectOP(Grid, GV, "cargotype", t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
