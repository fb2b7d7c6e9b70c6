''' <summary>
''' Edits a single record holding a name, a note, a load volume and a load weight, using l_id to
''' choose between creating and changing it. On load, a non-empty id fetches the matching row
''' through da.Info and fills the four editors, while an empty id is set to "0". Saving checks the
''' inputs, rewrites the numbers as invariant-culture text, and then calls da.Insert when id is 0 or
''' da.Update when id is positive. The exit button and the Closed handler both set DialogResult to
''' Yes.
''' </summary>
Public Class FormMotoTypeInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim da As New TalvaRix.MotoTypeDB
    Dim ca As New TalvaRix.CodeAdmDB
    Dim br As New PublicClass
    Private Sub FormClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String
            id = Me.l_id.Text
            Dim dt As New DataTable
            ' The label is reset to "0" so that b_save_Click's CDbl(id) sees zero and inserts. The
            ' local id keeps the empty string, so the lookup below is skipped.
            If id.Length = 0 Then
                Me.l_id.Text = "0"
            End If
            If id.Length > 0 Then
                ' CDec makes a non-numeric id throw before the filter is built. Rows(0) assumes a
                ' row matched, and if none did, the Catch reports the error.
                dt = da.Info("*", " and id=" & CDec(id).ToString(System.Globalization.CultureInfo.InvariantCulture), "")
                With dt.Rows(0)
                    Me.t_motoName.EditValue = .Item("motoName")
                    Me.t_mem.EditValue = .Item("mem")
                    Me.t_loadVol.EditValue = .Item("loadVol")
                    Me.t_loadWt.EditValue = .Item("loadWt")
                End With
                dt.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

 
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String = Me.l_id.Text
            Dim motoName As String = Replace(Me.t_motoName.Text, "'", "’")
            Dim loadVol As String = Replace(Me.t_loadVol.Text, "'", "’")
            Dim loadWt As String = Replace(Me.t_loadWt.Text, "'", "’")
            Dim mem As String = Replace(Me.t_mem.Text, "'", "’")
            
            Dim user As String = PublicInfo.UserInfo.UserName
            If StrJudge.Empty(motoName, "名称") Then
                Exit Sub
            End If
            If StrJudge.Empty(loadVol, "承载体积") Then
                Exit Sub
            End If
            If StrJudge.Empty(loadWt, "承载重量") Then
                Exit Sub
            End If
            ' These checks run after the empty checks, so CDec always gets text. A non-numeric
            ' entry such as "abc" throws and is reported by the Catch.
            If StrJudge.Zero(CDec(loadVol), "承载体积") Then
                Exit Sub
            End If
            If StrJudge.Zero(CDec(loadWt), "承载重量") Then
                Exit Sub
            End If
            ' For example, "12,5" entered under a comma-decimal culture is stored as "12.5".
            loadVol = CDec(loadVol).ToString(System.Globalization.CultureInfo.InvariantCulture)
            loadWt = CDec(loadWt).ToString(System.Globalization.CultureInfo.InvariantCulture)

            ' An id of 0 inserts a new row and a positive id updates that row. A negative id
            ' matches neither branch, so nothing is saved.
            If CDbl(id) = 0 Then
                da.Insert(motoName, loadWt, loadVol, mem, user)
                br.SaveSuccess(Panel1)
            End If
            If CDbl(id) > 0 Then
                da.Update(motoName, loadWt, loadVol, mem, user, " id=" & CDec(id).ToString(System.Globalization.CultureInfo.InvariantCulture))
                PublicClass.EditSuccess()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
