Imports TalvaRix
Imports IxteTo
Imports MelleNex

Partial Public Class FormPriceList

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Dim selstr As String = ""
    Dim CC As IxteTo.PublicClass = New IxteTo.PublicClass
    Public a As IxteTo.FormCss
    Private Sub FormPriceList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each button is disabled when the user's right for it is 0; editing is checked later,
            ' per dialog, in b_edit_Click.
            If IxteTo.GetRight.GetUserRight("AddAutoPrice") = 0 Then
                b_add.Enabled = False
            End If
            If IxteTo.GetRight.GetUserRight("DelAutoPrice") = 0 Then
                b_del.Enabled = False
            End If

            ' The other handlers call this method again to refresh the grid. It re-queries using
            ' the current selstr filter, which starts empty, so the first load passes no
            ' conditions.
            Dim autoprice As New TalvaRix.AutoPriceDB
            Dim dt As New DataTable
            dt = autoprice.Info("*", selstr, "order by id desc")
            Grid.DataSource = dt
            ' The footer on the second column shows the row count, written as fixed text taken
            ' from dt.Rows.Count at load time.
            GV.Columns(1).SummaryItem.DisplayFormat = CStr(dt.Rows.Count)
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
        Catch ex As Exception
            ' Errors go to a message box using VB's Err object rather than ex, so a failed query
            ' leaves the grid as it was.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim PriceInfo As New FormPriceInfo
            ' The grid reloads only when the dialog returns Yes; other results leave the list
            ' unchanged.
            If PriceInfo.ShowDialog() = DialogResult.Yes Then
                FormPriceList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try
            Dim PriceInfo As New FormPriceInfo
            ' If the focused row gives no id, the text is empty and the method stops before
            ' opening the dialog.
            PriceInfo.l_id.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "id"))
            If PriceInfo.l_id.Text = "" Then
                Exit Sub
            End If
            ' Without the edit right, the record still opens but its save button is disabled, so
            ' it can only be viewed.
            If IxteTo.GetRight.GetUserRight("EditAutoPrice") = 0 Then
                PriceInfo.b_save.Enabled = False
            End If
            If PriceInfo.ShowDialog() = DialogResult.Yes Then
                FormPriceList_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_del.Click
        Try
            Dim bus_autop As New MelleNex.AutoPrice
            Dim usercode As String = IxteTo.PublicInfo.UserInfo.UserCode
            ' The grid view itself is handed over, so which rows get deleted is decided by
            ' DeleteInfo. The list then reloads whatever happened.
            bus_autop.DeleteInfo(GV, usercode)
            FormPriceList_Load(Me, e)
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

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try
            ' Field a is set only when another form opens this one as a picker. In that case a
            ' double-click sends the focused row's price back into that form's tb and closes this
            ' form. Otherwise it does nothing.
            If a Is Nothing Then
                Exit Sub
            End If
            a.tb.Text = CStr(GV.GetRowCellValue(GV.FocusedRowHandle, "price"))
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_submit.Click
        Try
            ' Single quotes are replaced with a typographic apostrophe so the typed value cannot
            ' close the quoted literal in the filter.
            Dim pricetype As String = s_pricetype.Text.Replace("'", "’")
            Dim mototype As String = IxteTo.StrOp.ReplaceYH(t_mototype.Text)
            Dim transporttype As String = s_transportType.Text.Replace("'", "’")
            Dim des As String = IxteTo.StrOp.ReplaceYH(t_des.Text)
            Dim dep As String = IxteTo.StrOp.ReplaceYH(t_dep.Text)
            ' The filter is rebuilt from scratch, and each non-empty field adds an " and ..."
            ' clause. For example, pricetype A and des X give " and pricetype='A' and des like
            ' '%X%'". If every field is empty, the filter is empty and all rows load.
            selstr = ""
            If pricetype.Length > 0 Then
                selstr = selstr & " and pricetype='" & pricetype & "'"
            End If
            If mototype <> "" Then
                selstr = selstr & " and mototype='" & mototype & "'"
            End If
            If transporttype.Length > 0 Then
                selstr = selstr & " and transporttype='" & transporttype & "'"
            End If
            If des <> "" Then
                selstr = selstr & " and des like '%" & des & "%'"
            End If
            If dep <> "" Then
                selstr = selstr & " and dep like '%" & dep & "%'"
            End If
            FormPriceList_Load(Me, e)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            ' tb records which editor opened the list, and the list receives this form through its
            ' a field. Grid_DoubleClick uses the same pattern when it writes into a.tb.
            tb = t_des
            Dim frml As New IxteTo.FormAreaList
            frml.a = Me
            frml.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep
            Dim frml As New IxteTo.FormAreaList
            frml.a = Me
            frml.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the area pickers, but it opens the vehicle-type list for t_mototype.
    ''' </summary>
    Private Sub t_mototype_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_mototype.ButtonClick
        Try
            tb = t_mototype
            Dim frml As New IxteTo.FormMotoTypeList
            frml.a = Me
            frml.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
