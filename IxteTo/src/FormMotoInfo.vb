Imports TalvaRix
Public Class FormMotoInfo
    Inherits FormCss
    ''' <summary>
    ''' Data access object for vehicle records, used by the load handler to read a record and by
    ''' save to insert or update one.
    ''' </summary>
    Dim da As New MotoInfoDB
    Dim ca As New CodeAdmDB
    Dim br As New PublicClass
    ''' <summary>
    ''' l_id holds the record id; empty means a new record, so it is set to "0", which save later
    ''' treats as insert. ID keeps the empty value, so the second test is skipped and the fields
    ''' stay blank.
    ''' </summary>
    Private Sub FormClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ID As String
            ID = l_id.Text
            Dim dt As New DataTable
            If ID.Length = 0 Then
                l_id.Text = "0"
            End If
            If ID.Length > 0 Then
                ' If no row matches, Rows(0) throws and the catch shows the error instead of
                ' filling the form.
                dt = da.Info("*", " and id=" & ID, "")
                With dt.Rows(0)
                    t_motoNo.EditValue = .Item("motoNo")
                    t_motoName.EditValue = .Item("motoName")
                    t_mem.EditValue = .Item("mem")
                    BE_motoType.EditValue = .Item("Mototype")
                    BE_driver.EditValue = .Item("driver")
                    t_loadVol.EditValue = .Item("loadVol")
                    t_loadWt.EditValue = .Item("loadWt")
                End With
                dt.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim ID As String
            ID = l_id.Text
            Dim motoNo, motoName, Mototype, loadVol, loadWt, mem, sysMan As String
            Dim driver As String
            ' Each straight apostrophe becomes a typographic one before the values go into the
            ' SQL-style condition and data calls.
            motoNo = Replace(t_motoNo.Text, "'", "’")
            motoName = Replace(t_motoName.Text, "'", "’")
            Mototype = Replace(BE_motoType.Text, "'", "’")
            driver = Replace(BE_driver.Text, "'", "’")
            loadVol = Replace(t_loadVol.Text, "'", "’")
            loadWt = Replace(t_loadWt.Text, "'", "’")
            mem = Replace(t_mem.Text, "'", "’")
            sysMan = PublicInfo.UserInfo.UserName
            '验证
            If StrJudge.Empty(motoNo, "车牌号") Then Exit Sub
            If StrJudge.Empty(motoName, "车辆名称") Then Exit Sub
            If StrJudge.Empty(loadVol, "承载体积") Then Exit Sub
            If StrJudge.Empty(loadWt, "承载重量") Then Exit Sub
            If StrJudge.Zero(loadVol, "承载体积") Then Exit Sub
            If StrJudge.Zero(loadWt, "承载重量") Then Exit Sub
            If StrJudge.Empty(Mototype, "车辆类型") Then Exit Sub

            ' ID is compared as a number through implicit conversion: "0" inserts and any positive
            ' id updates that row; a non-numeric id throws into the catch.
            If ID = 0 Then
                da.Insert(motoName, motoNo, Mototype, driver, loadVol, loadWt, mem, sysMan)
                br.SaveSuccess(Panel1)
            End If
            If ID > 0 Then
                da.Update(motoName, motoNo, Mototype, driver, loadVol, loadWt, mem, sysMan, " id=" & ID)
                Call PublicClass.EditSuccess()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            ' Setting DialogResult on a modal form closes it and returns Yes to the caller.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog result is also set to Yes here, so the caller sees Yes however the form is
    ''' closed.
    ''' </summary>
    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BE_driver_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_driver.ButtonClick
        ' tb records which editor this lookup is for before the list opens modally with this form
        ' handed over.
        tb = BE_driver
        Dim f As New FormUserList
        f.a = Me
        f.ShowDialog()
    End Sub

    Private Sub BE_motoType_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_motoType.ButtonClick
        ' Same lookup pattern as the driver button, aimed at the vehicle type editor.
        tb = BE_motoType
        Dim f As New FormMotoTypeList
        f.a = Me
        f.ShowDialog()
    End Sub
End Class
