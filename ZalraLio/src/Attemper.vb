' Assigns cargo rows to load plans and removes them again. Grid1 lists cargo filtered by CargoStr,
' Grid2 lists plans, and Grid3 shows the cargo already on the plan focused in Grid2. AddAtt writes
' the focused plan number into ordercargo for the rows selected in GV1, and SubAtt blanks it for
' the rows selected in GV3. Both refresh the affected grids afterwards. A plan must be focused in
' GV2 before cargo can be assigned, and the totals and load bars are recomputed from grid
' selection events.
Imports IxteTo
Imports IxteTo.PublicInfo
Imports IxteTo.PublicClass
Imports IxteTo.UpdateData
Imports TalvaRix
Public Class Attemper
    ''' <summary>
    ''' One data-access object serves every grid query on this form.
    ''' </summary>
    Dim da As New AttmeperDA
    ''' <summary>
    ''' Holds the last filter returned by SelectCargo. LoadAll1 clears it, Select1 sets it, and
    ''' SubAtt reuses it so Grid1 keeps the same filter after cargo is freed.
    ''' </summary>
    Public CargoStr As String = ""
    ''' <summary>
    ''' Set by SubAtt_Click once GV3 has a selection, whatever the user answers; this class never
    ''' reads it.
    ''' </summary>
    Public reload As Boolean

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub LoadAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadAll1.Click
        Try
            CargoStr = ""
            Grid1.DataSource = da.SearchCargo("*", "", "order by orderno")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Select1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select1.Click
        Try
            Dim SelCargo As New SelectCargo
            ' A cancelled dialog keeps the previous CargoStr, so the grid is requeried with the
            ' old filter.
            If SelCargo.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                CargoStr = SelCargo.selstr
            End If
            Grid1.DataSource = da.SearchCargo("*", CargoStr, "order by orderno")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub Delete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete1.Click
        ' Only the grid rows are removed; unlike AddAtt_Click, no ordercargo update is issued.
        GV1.DeleteSelectedRows()
    End Sub

    Private Sub LoadAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadAll2.Click
        Try
            ' Only plans whose State is below 2 are listed, for example 0 or 1.
            Dim wstr As String = " and State < 2 "
            Grid2.DataSource = da.Info("*", wstr, "order by planno")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Select2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select2.Click
        Try
            Dim sel As New SelectPlan
            Dim PlanNO As String
            Dim intsum As Integer
            Dim dt As DataTable
            Dim dr As DataRow
            Dim tempdt As DataTable
            ' Only a Yes result adds a plan; any other result leaves Grid2 as it is.
            If sel.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                PlanNO = sel.t_PlanNO.Text
                ' Single quotes are doubled before quoting, so a plan number such as A'1 is sent
                ' as 'A''1'.
                tempdt = da.Info("*", " and planno= '" & Replace(PlanNO, "'", "''") & "'", "order by planno")
                ' When Grid2 is empty, the query result becomes the source outright. Otherwise its
                ' first row is copied column by column into the existing table. This needs at
                ' least one result row and the same column layout, or the catch shows the error.
                If GV2.RowCount = 0 Then
                    Grid2.DataSource = tempdt
                    Exit Sub
                End If
                dt = Grid2.DataSource
                dr = dt.NewRow
                For intsum = 0 To dt.Columns.Count - 1
                    dr(intsum) = tempdt.Rows(0)(intsum)
                Next
                dt.Rows.Add(dr)
                Grid2.DataSource = dt
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit.Click
        Try
            If GV2.RowCount = 0 Then Exit Sub
            Dim sel As New SelectPlan
            ' The focused plan's ID reaches the dialog through its label; the dialog result is
            ' ignored and Grid2 is not refreshed.
            sel.l_id.Text = GV2.GetRowCellValue(GV2.FocusedRowHandle, "ID")
            sel.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Delete2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete2.Click
        GV2.DeleteSelectedRows()
    End Sub

    Private Sub GV1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GV1.SelectionChanged
        Dim ix As Integer
        Dim Tmp() As Integer
        Dim CargoSumNum, CargoSumVol, CargoSumWeight As Decimal
        CargoSumNum = CargoSumWeight = CargoSumVol = 0
        ReDim Tmp(1000)

        Try
            Tmp = GV1.GetSelectedRows
            ' With nothing selected, the total boxes keep their previous values.
            If Tmp.Length = 0 Then Exit Sub
        Catch
            Exit Sub
        End Try

        ' Sums pcs, wt and vol over the selected rows. The loop leaves ix at Tmp.Length, so
        ' Txt_Sum1 shows the row count, e.g. 3 selected rows give 3.
        For ix = 0 To Tmp.Length - 1
            CargoSumNum += GV1.GetRowCellValue(Tmp(ix), "pcs")
            CargoSumWeight += GV1.GetRowCellValue(Tmp(ix), "wt")
            CargoSumVol += GV1.GetRowCellValue(Tmp(ix), "vol")
        Next
        Txt_Num1.Text = CargoSumNum
        Txt_Weight1.Text = CargoSumWeight
        Txt_Vol1.Text = CargoSumVol
        Txt_Sum1.Text = ix
    End Sub

    '随选中的plan更新cargolist
    Private Sub GV2_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GV2.FocusedRowChanged
        Try
            '得到planno
            Dim PlanNO As String
            PlanNO = GV2.GetRowCellValue(GV2.FocusedRowHandle, "PlanNO")
            ' An empty plan number leaves Grid3 showing its previous contents.
            If PlanNO = "" Then Exit Sub
            Dim wstr As String = " AND 配载单号 ='" & Replace(PlanNO, "'", "''") & "'"
            Grid3.DataSource = da.SearchCargo2("*", wstr, "order by 订单编号 ")
            ' Columns are hidden by position, so this depends on the column order SearchCargo2
            ' returns.
            GV3.Columns(0).Visible = False
            GV3.Columns(12).Visible = False
            GV3.Columns(11).Visible = False
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub GV3_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GV3.SelectionChanged
        Try
            Dim oldnum, oldvol, oldweight, pct, pct2 As Decimal
            Dim ix As Integer
            Dim dt As DataTable
            oldnum = oldweight = oldvol = 0
            ix = 0
            Try
                dt = Grid3.DataSource
            Catch
                Exit Sub
            End Try

            ' Totals cover every row in Grid3's table, not just the selected ones, read from
            ' column positions 4, 8 and 9; ix ends at the row count.
            For ix = 0 To dt.Rows.Count - 1
                oldnum += dt.Rows(ix)(4)
                oldweight += dt.Rows(ix)(8)
                oldvol += dt.Rows(ix)(9)
            Next
            Txt_Num2.Text = oldnum
            Txt_Weight2.Text = oldweight
            Txt_Vol2.Text = oldvol
            Txt_Sum2.Text = ix
            ''GET LOAD PERCT
            oldweight = GV2.GetRowCellValue(GV2.FocusedRowHandle, "loadWt")
            oldvol = GV2.GetRowCellValue(GV2.FocusedRowHandle, "loadVol")
            Pro1.EditValue = 0
            Pro2.EditValue = 0
            If oldweight > 0 Then
                pct = Txt_Weight2.Text / (oldweight * 10)
                Pro1.EditValue += pct
                Pro1.Update()
            End If
            If oldvol > 0 Then
                pct2 = Txt_Vol2.Text / (oldvol * 10)
                Pro2.EditValue += pct2
                Pro2.Update()
            End If
        Catch
        End Try
    End Sub

    Private Sub Clear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear1.Click
        GV1.SelectAll()
        GV1.DeleteSelectedRows()
    End Sub

    Private Sub Clear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear2.Click
        GV2.SelectAll()
        GV2.DeleteSelectedRows()
    End Sub

    Private Sub SelectAll1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll1.CheckedChanged
        If SelectAll1.Checked Then
            GV1.SelectAll()
        Else
            GV1.ClearSelection()
        End If
    End Sub

    Private Sub SelectAll2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll2.CheckedChanged
        If SelectAll2.Checked Then
            ' This checkbox drives GV3, the assigned-cargo grid, not GV2.
            GV3.SelectAll()
        Else
            GV3.ClearSelection()
        End If
    End Sub

    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub AddAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAtt.Click
        Dim PlanNO, wstr As String
        Try
            ' Cargo must be selected in GV1 and a plan focused in GV2; a blank plan number stops
            ' with a prompt.
            If GV1.SelectedRowsCount = 0 Then Exit Sub
            PlanNO = GV2.GetRowCellValue(GV2.FocusedRowHandle, "PlanNO")
            If PlanNO = "" Then MsgBox("请选择配载计划进行配载!") : Exit Sub
            Dim pub As New PublicClass
            Dim upd As New MassUpdate
            If MessageBox.Show("确认对所选货物进行配载吗？", "Confirm", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                ' The statement prefix ends at "where ID in" and is passed together with GV1. Now
                ' is embedded as text, so its format follows the machine's date settings.
                upd.Update(GV1, "update ordercargo set planno='" & Replace(PlanNO, "'", "''") & "', updtuser='" & Replace(UserInfo.UserName, "'", "''") & "',updtdate='" & Now & "' where ID in", 0)
                ' The assigned rows leave the unassigned list, and Grid3 is requeried exactly as
                ' in GV2_FocusedRowChanged, so the new cargo appears under the plan.
                GV1.DeleteSelectedRows()
                MsgBox("配载成功!")
                wstr = " AND 配载单号 ='" & Replace(PlanNO, "'", "''") & "'"
                Grid3.DataSource = da.SearchCargo2("*", wstr, "order by 订单编号 ")
                GV3.Columns(0).Visible = False
                GV3.Columns(12).Visible = False
                GV3.Columns(11).Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SubAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubAtt.Click
        Try
            If GV3.SelectedRowsCount = 0 Then Exit Sub
            Dim pub As New PublicClass
            Dim upd As New MassUpdate
            If MessageBox.Show("确认取消对所选货物的配载吗？", "Confirm", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                ' Writing an empty planno is what unassigns the cargo.
                upd.Update(GV3, "update ordercargo set planno='', updtuser='" & Replace(UserInfo.UserName, "'", "''") & "',updtdate='" & Now & "' where ID in", 0)
                MsgBox("取消配载成功!")
                ' Grid1 is requeried with CargoStr so the freed cargo reappears under the current
                ' filter. GV3 only drops its selected rows without a requery.
                Grid1.DataSource = da.SearchCargo("*", CargoStr, "order by orderno")
                GV3.DeleteSelectedRows()
            End If
            ' Reached even when the user answers No.
            reload = True
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
