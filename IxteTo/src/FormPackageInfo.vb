' Edits a single package record with its package name, volume, length, width, height and memo
' fields. On load, a nonempty id in l_id pulls that row through PackageInfoDB.Info into the
' editors, while an empty id becomes "0". Saving reads the editors back and calls Insert when the
' id is 0, otherwise Update filtered on that id. The exit button and the Closed handler both set
' DialogResult to Yes.
Imports IxteTo.PublicInfo
Imports TalvaRix
Imports DevExpress.XtraEditors.Controls
Public Class FormPackageInfo
    Dim da As New PackageInfoDB
    Dim ca As New CodeAdmDB
    Dim br As New PublicClass

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String = l_id.Text
            Dim dt As New DataTable
            ' The local id keeps the empty value, so setting the label to "0" skips the load below
            ' and later makes Save insert.
            If id.Length = 0 Then l_id.Text = "0"
            If id.Length > 0 Then
                ' CLng throws on non-numeric text, which the Catch reports in a message box.
                dt = da.Info("*", " and id=" & CLng(id), "")
                Dim dr As DataRow
                ' Only the first returned row fills the editors.
                dr = dt.Rows(0)

                t_package.EditValue = dr.Item("package")
                t_vol.EditValue = dr.Item("vol")
                t_length.EditValue = dr.Item("length")
                t_width.EditValue = dr.Item("width")
                t_height.EditValue = dr.Item("height")
                t_mem.EditValue = dr.Item("mem")
                dr = Nothing
                dt.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id, package, vol, length, width, height, mem, keyer As String
            id = l_id.Text
            ' Each single quote becomes ’ before the text reaches the data layer.
            package = Replace(t_package.Text, "'", "’")
            vol = Replace(t_vol.Text, "'", "’")
            length = Replace(t_length.Text, "'", "’")
            width = Replace(t_width.Text, "'", "’")
            height = Replace(t_height.Text, "'", "’")
            mem = Replace(t_mem.Text, "'", "’")
            keyer = USERINFO.UserName

            ' Save stops here when StrJudge.Empty returns True for the package text.
            If StrJudge.Empty(package, "包装方式") Then Exit Sub


            ' The string id is converted for the numeric comparison, so "0" selects Insert and any
            ' positive id selects Update.
            If id = 0 Then
                da.Insert(package, length, width, height, vol, mem, keyer)
                br.SaveSuccess(Panel1)
            End If

            If id > 0 Then
                da.Update(package, length, width, height, vol, mem, keyer, " id=" & id)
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
            ' However the form closes, the result reported is Yes.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
