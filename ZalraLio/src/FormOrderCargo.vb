' Edits one cargo line of an order in a dialog. On load, a non-empty id in l_id fetches its row
' through CargoInfoDB and fills the editors, while an empty id becomes "0". Save passes the editor
' text and the current user code to OrderCargo.SaveUpdateInfo and sets DialogResult to Yes when
' that returns True. The package button puts the package editor in tb before opening the package
' list.
Imports TalvaRix.VirtualClass
Imports IxteTo.StrOp
Imports IxteTo.PageControl
Imports System.Data.OleDb
Imports TalvaRix.CommonDB
Imports TalvaRix.CargoInfoDB
Imports IxteTo
Imports DevExpress.XtraEditors
Imports MelleNex
Imports IxteTo.RenrilioSession

Public Class FormOrderCargo
    Inherits IxteTo.FormCss

    Private Sub FormOrderCargo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim id As String = Me.l_id.Text
        dt = New DataTable
        ' The local id still holds the empty text, so the branch below is skipped after this
        ' assignment.
        If id.Length = 0 Then
            Me.l_id.Text = "0"
        End If
        If id.Length > 0 Then
            Dim t_ As New TalvaRix.CargoInfoDB
            ' Parsing to Long and formatting back with the invariant culture leaves only an
            ' integer in the filter text, so " 12 " becomes " and id=12"; non-numeric text throws
            ' here.
            Dim idValue As Long = Long.Parse(id.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture)
            dt = t_.Info("*", " and id=" & idValue.ToString(System.Globalization.CultureInfo.InvariantCulture), "")
            ' When no row matches, Rows(0) raises, and this handler has no Try.
            Dim dr As DataRow = dt.Rows(0)
            Me.l_orderno.Text = CStr(dr("orderno"))
            Me.t_cargoname.EditValue = dr("cargoname")
            Me.t_pcs.EditValue = dr("pcs")
            Me.t_package.EditValue = dr("package")
            Me.t_wt.EditValue = dr("wt")
            Me.t_vol.EditValue = dr("vol")
            Me.t_mem.EditValue = dr("mem")
            dr = Nothing
            dt.Dispose()
        End If
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Exit and closing both set Yes, so the caller gets Yes whether or not a save ran.
        Me.DialogResult = DialogResult.Yes
    End Sub
    Private Sub FormOrderCargo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String = Me.l_id.Text
            Dim orderno As String = Me.l_orderno.Text
            ' Name, package and memo go through ReplaceYH; volume, pieces and weight pass
            ' unchanged.
            Dim cargoname As String = IxteTo.StrOp.ReplaceYH(Me.t_cargoname.Text)
            Dim package As String = IxteTo.StrOp.ReplaceYH(Me.t_package.Text)
            Dim vol As String = Me.t_vol.Text
            Dim pcs As String = Me.t_pcs.Text
            Dim wt As String = Me.t_wt.Text
            Dim mem As String = IxteTo.StrOp.ReplaceYH(Me.t_mem.Text)
            Dim creator As String = IxteTo.PublicInfo.UserInfo.UserCode
            Dim obj As New OrderCargo
            Dim flag As Boolean = obj.SaveUpdateInfo(id, orderno, cargoname, package, pcs, wt, vol, mem, creator, Me.GroupControl5)
            If flag Then
                Me.DialogResult = DialogResult.Yes
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_package_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_package.ButtonClick
        Try
            ' tb is set first, and the list dialog is handed this form through its a member.
            tb = Me.t_package
            Using frm As New IxteTo.FormPackageList
                frm.a = Me
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
