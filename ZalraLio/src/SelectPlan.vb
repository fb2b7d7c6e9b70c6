''' <summary>
''' Creates or edits one plan record through DA, using the plan number, vehicle, two people, load
''' weight and volume, two places and a planned date and time. On load, an empty l_id means a new
''' record: l_id becomes "0" and t_PlanNO takes a fresh code from ca.GetCode; otherwise the row with
''' that id fills the editors. Each button editor stores itself in tb, passes this form as f.a, then
''' opens a list form modally. Saving reads l_id again to choose between DA.Insert and DA.Update, so
''' l_id must hold "0" or a record id from load until save.
''' </summary>
Public Class SelectPlan
    Inherits IxteTo.FormCss
    Dim DA As New TalvaRix.AttmeperDA
    Dim ca As New TalvaRix.CodeAdmDB
    Dim br As New IxteTo.PublicClass
    
    ''' <summary>
    ''' Any failure here, such as an id that is not a number or no matching row, is caught and shown
    ''' in a message box.
    ''' </summary>
    Private Sub SelectPlan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim id As String = Me.l_id.Text
            Dim dt As New DataTable
            l_id.Visible = False
            If id.Length = 0 Then
                l_id.Text = "0"
                Me.t_PlanNO.EditValue = ca.GetCode("PlanNO")
            End If
            If id.Length > 0 Then
                ' CLng converts the id before it is joined into the filter text, so text that is
                ' not a whole number throws instead of reaching the query.
                dt = DA.Info("*", " and id=" & CLng(id).ToString(), "")

                With dt.Rows(0)
                    t_PlanNO.EditValue = .Item("PlanNO")
                    Me.be_MotorNO.EditValue = .Item("MOTORNO")
                    be_driver.EditValue = .Item("driver")
                    be_Retinue.EditValue = .Item("Retinue")
                    t_loadwt.EditValue = .Item("loadwt")
                    t_loadvol.EditValue = .Item("loadvol")
                    BE_Des.EditValue = .Item("des")
                    BE_Dep.EditValue = .Item("dep")
                    ' The single plantime value fills both the date editor and the time editor,
                    ' and saving joins the two again.
                    t_PlanDate.DateTime = .Item("plantime")
                    t_PlanTime.EditValue = .Item("plantime")
                End With
                dt.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BE_Dep_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Dep.ButtonClick
        tb = Me.BE_Dep
        Dim f As New IxteTo.FormAreaList
        f.a = Me
        f.ShowDialog()
    End Sub

    Private Sub BE_Des_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BE_Des.ButtonClick
        tb = Me.BE_Des
        Dim f As New IxteTo.FormAreaList
        f.a = Me
        f.ShowDialog()
    End Sub

    Private Sub be_driver_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles be_driver.ButtonClick
        tb = Me.be_driver
        Dim f As New IxteTo.FormUserList
        f.a = Me
        f.ShowDialog()
    End Sub

    Private Sub be_Retinue_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles be_Retinue.ButtonClick
        tb = Me.be_Retinue
        Dim f As New IxteTo.FormUserList
        f.a = Me
        f.ShowDialog()
    End Sub
    ''' <summary>
    ''' A result other than Cancel copies the dialog's weight and volume into the load boxes, and
    ''' Cancel leaves them unchanged.
    ''' </summary>
    Private Sub be_MotorNO_ButtonClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles be_MotorNO.ButtonClick
        tb = Me.be_MotorNO
        Dim f As New IxteTo.FormMotoList
        f.a = Me
        Dim r As DialogResult = f.ShowDialog
        If r <> System.Windows.Forms.DialogResult.Cancel Then
            t_loadwt.Text = f.wt
            t_loadvol.Text = f.vol
        End If
    End Sub

    Private Sub B_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Save.Click
        Try

            Dim id As String = Me.l_id.Text
            Dim PlanDate As String
            Dim tproName As String
            Dim proName As String
            Dim driName As String
            Dim seName As String
            Dim wt As String
            Dim vol As String
            Dim cuName As String
            Dim pDist As String
            Dim InsertUser As String

            ' Each single quote becomes a typographic quote before the text is passed on, so ab'c
            ' is saved as ab’c.
            tproName = Replace(t_PlanNO.Text, "'", "’")
            proName = Replace(be_MotorNO.Text, "'", "’")
            driName = Replace(be_driver.Text, "'", "’")
            seName = Replace(be_Retinue.Text, "'", "’")
            wt = Replace(t_loadwt.Text, "'", "’")
            vol = Replace(t_loadvol.Text, "'", "’")
            cuName = Replace(Me.BE_Des.Text, "'", "’")
            pDist = Replace(BE_Dep.Text, "'", "’")
            ' An empty date defaults to now, and PlanDate becomes the date text, a space, then the
            ' time text.
            If t_PlanDate.Text = "" Then t_PlanDate.DateTime = Now
            PlanDate = t_PlanDate.Text & " " & t_PlanTime.Text
            InsertUser = IxteTo.PublicInfo.UserInfo.UserName
            ' The first failing check ends the save. Driver, vehicle, volume and weight must be
            ' non-empty, then volume and weight must not be zero.
            If IxteTo.StrJudge.Empty(driName, "司机") Then Exit Sub
            If IxteTo.StrJudge.Empty(proName, "车牌号") Then Exit Sub
            If IxteTo.StrJudge.Empty(vol, "承载体积") Then Exit Sub
            If IxteTo.StrJudge.Empty(wt, "承载重量") Then Exit Sub
            ' CDec throws on text that is not a number, and the Catch reports it, so a weight
            ' typed as abc stops the save here.
            If IxteTo.StrJudge.Zero(CDec(vol), "承载体积") Then Exit Sub
            If IxteTo.StrJudge.Zero(CDec(wt), "承载重量") Then Exit Sub
            ' An id of 0 inserts and closes the form with DialogResult.Yes. A positive id updates
            ' the record, reports success and keeps the form open.
            If CDbl(id) = 0 Then
                DA.Insert(tproName, proName, driName, seName, wt, vol, cuName, pDist, PlanDate, InsertUser)
                Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                Me.Close()
            End If
            If CDbl(id) > 0 Then
                DA.Update(tproName, proName, driName, seName, wt, vol, cuName, pDist, PlanDate, InsertUser, " id=" & CLng(id).ToString())
                IxteTo.PublicClass.EditSuccess()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        Me.Close()
    End Sub
 
End Class
