' Edits one cargo type name, either a new record or the one whose id is held in l_id. On load, the
' name is filled from the record with that id. On save, the name is inserted when the id is 0 and
' updated by id when it is positive. Both the exit button and closing the form set
' DialogResult.Yes.
Imports TalvaRix

Public Class FormCargoTypeInfo
    Inherits IxteTo.FormCss

    Dim da As New TalvaRix.CargoTypeDB
    Dim br As New PublicClass

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormCargoTypeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lId As String = l_id.Text
            Dim rs As New Data.DataTable
            If lId.Length = 0 Then
                ' An empty id becomes "0" so a later save inserts; lId itself stays empty, so no
                ' record is read.
                l_id.Text = "0"
            End If
            If lId.Length > 0 Then
                ' CLng turns the id into a number before it is joined into the filter text.
                rs = da.Info("*", " and id=" & CLng(lId), "")
                With rs.Rows(0)
                    t_name.EditValue = .Item("cargotype")
                End With
                rs.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim lId As String = l_id.Text
            ' Straight apostrophes become ’ so the name passed to the data calls carries none.
            Dim strType As String = Replace(t_name.Text, "'", "’")

            If StrJudge.Empty(strType, "属性名称") Then
                Exit Sub
            End If

            ' The string id is converted for the comparison; "0" inserts and a positive id updates
            ' that record.
            If (lId = 0) Then
                da.Insert(strType)
                br.SaveSuccess(Panel1)
            End If

            If (lId > 0) Then
                da.Update(strType, " id=" & CLng(lId))
                PublicClass.EditSuccess()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Formcargotype_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
