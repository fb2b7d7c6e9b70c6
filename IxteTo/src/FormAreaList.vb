' Shows city records in a DevExpress grid and lets the user filter them, add, edit and flag them
' as deleted, or pick one city name back into a calling form. Loading binds the shared table
' BasicTalbe.S_CityDt, or calls search() to fill it from the database when it is empty. search()
' queries through da with the condition in selstr. The select button runs its own filtered query,
' which is not cached. Typing in t_select filters the rows already in the grid.
Imports DevExpress.XtraEditors
Imports TalvaRix


Public Class FormAreaList
    Inherits FormCss

    Public a As FormCss
    Private da As New CityInfoDB
    ''' <summary>
    ''' Extra WHERE fragment that starts with " and ". b_select fills it and then clears it. An
    ''' empty value means no filter.
    ''' </summary>
    Dim selstr As String = ""


    Private Sub AreaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A right value of 0 disables the matching button, so its handler cannot be reached
            ' from that button.
            If GetRight.GetUserRight("AddCity") = 0 Then b_add.Enabled = False
            If GetRight.GetUserRight("EditCity") = 0 Then b_edit.Enabled = False
            If GetRight.GetUserRight("DelCity") = 0 Then b_delete.Enabled = False

            ' A non-empty shared cache is rebound as is; only an empty cache triggers a database
            ' query. Add, edit and delete refetch through search().
            If BasicTalbe.S_CityDt.Rows.Count = 0 Then
                search()
            Else
                Grid.DataSource = BasicTalbe.S_CityDt
                ' The row count is written into the footer format of the second column, so the
                ' footer shows the total number of cities.
                GV.Columns(1).SummaryItem.DisplayFormat = BasicTalbe.S_CityDt.Rows.Count
                GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count

            End If

        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Try

            ' Picking only works when a calling form was assigned to a. Otherwise double-click and
            ' Enter do nothing.
            If a Is Nothing Then Exit Sub
            a.tb.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "cityName")
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub b_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_select.Click
        Try

            ' Single quotes are doubled so the text stays inside the SQL literal. For example,
            ' ab'c becomes ab''c.
            Dim selcon1 As String = Replace(t_select.Text, "'", "''")
            Dim selcon As String = s_type.Text

            ' An empty search type means an unfiltered query.
            If selcon.Length = 0 Then selstr = ""
            If selcon.Length > 0 Then

                Dim py As New PublicClass
                ' Empty search text clears the filter and leaves without querying, so the grid
                ' keeps its rows.
                If StrJudge.Empty(t_select.Text, "查询内容") = True Then selstr = "" : Exit Sub
                Select Case selcon
                    Case "助记符"
                        selstr = "mnemonic like '" & selcon1 & "%'"
                    Case "名称"
                        selstr = "cityname like '" & selcon1 & "%'"
                    Case "类型"
                        selstr = "typename = '" & selcon1 & "'"
                End Select
                ' For example, name plus ab''c yields " and cityname like 'ab''c%'". Mnemonic and
                ' name match as prefixes, while type must match exactly.
                selstr = " and " & selstr
            End If


            Dim dt As New DataTable
            ' These results are sorted by mnemonic and are not stored in the shared cache, unlike
            ' search(), which sorts by id.
            dt = da.Info("*", selstr, " order by mnemonic")
            Grid.DataSource = dt
            GV.Columns(1).SummaryItem.DisplayFormat = dt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            dt.Dispose()
            Grid.Focus()
            ' Cleared, so a later search() fills the shared cache with the full list again.
            selstr = ""
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub Grid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress
        ' Enter (character 13) acts as a double-click and picks the focused city.
        If e.KeyChar = ChrW(13) Then Grid_DoubleClick(sender, e)
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        Try
            Dim p As New FormAreaInfo
            ' Only a Yes result from the dialog reloads the list.
            If p.ShowDialog() = DialogResult.Yes Then search()

        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub b_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit.Click
        Try

            Dim p As New FormAreaInfo
            p.l_id.Text = GV.GetRowCellValue(GV.FocusedRowHandle, "id")
            ' With no focused row the id is empty, so the edit dialog is skipped.
            If p.l_id.Text = "" Then Exit Sub
            If p.ShowDialog() = DialogResult.Yes Then search()

        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub b_refurbish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refurbish.Click
        Try

            search()
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub b_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delete.Click
        Try

            If GV.SelectedRowsCount = 0 Then Exit Sub
            Dim py As New PublicClass
            Dim mu As New UpdateData.MassUpdate
            If py.DeleteYesNo() = True Then
                ' Rows are flagged with isdel=1 rather than removed, and the current user and time
                ' are recorded. The user name has its quotes doubled.
                mu.Update(GV, "update CityInfo set isdel=1, updtuser='" & Replace(PublicInfo.UserInfo.UserName, "'", "''") & "',updtdate='" & Now() & "' where id in", 0)
                py.DeleteSuccess()
            End If
            ' The list reloads even when the user declines the delete.
            search()
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    Private Sub t_select_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_select.EditValueChanged
        Dim selst
        Try
            ' Clearing the search type puts the full cached table back in the grid.
            If s_type.Text = "" Then Grid.DataSource = BasicTalbe.S_CityDt
            ' Filtering here happens inside the grid without a database query.
            If s_type.Text.Length > 0 And t_select.Text.Length > 0 Then
                Select Case s_type.Text
                    Case "助记符"
                        selst = "mnemonic"
                    Case "名称"
                        selst = "cityname"
                    Case "类型"
                        selst = "type"

                End Select
                Call PublicClass.SelectOP(Grid, GV, selst, t_select.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The list is refilled from the database with the current selstr. The filter is normally empty
    ''' here because b_select clears it.
    ''' </summary>
    Function search()
        Try

            ' The result replaces the shared cache, so later loads of this form reuse it.
            BasicTalbe.S_CityDt = da.Info("*", selstr, " order by id")
            Grid.DataSource = BasicTalbe.S_CityDt
            GV.Columns(1).SummaryItem.DisplayFormat = BasicTalbe.S_CityDt.Rows.Count
            GV.Columns(1).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Catch ex As Exception
            MsgBox(Err.Description)
            Exit Function
        End Try
    End Function

End Class
