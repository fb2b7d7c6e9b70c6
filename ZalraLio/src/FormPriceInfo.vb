' Edits one price record in a dialog-style form. Load decides between a new record and an existing
' one from the text of l_id, then fills the editors through CA or DA. Save collects the editor
' texts and the current user code and hands them to BF.SaveUpdateInfo, which alone decides
' success. The picker buttons set tb to their editor before opening a list form that receives this
' form as a, and b_mlg fills t_mlg from BF.ViewMlg.
Imports IxteTo.FormCss
Imports MelleNex.AutoPrice
Imports TalvaRix.CodeAdmDB
Imports TalvaRix.AutoPriceDB
Public Class FormPriceInfo
    Inherits IxteTo.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Dim CC As New IxteTo.PublicClass
    Dim BF As New MelleNex.AutoPrice
    Dim CA As New TalvaRix.CodeAdmDB
    Dim DA As New TalvaRix.AutoPriceDB


#End Region

    Private Sub FormPriceInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim sId As String
        Try
            sId = l_id.Text
            dt = New DataTable
            ' An empty l_id means a new record: the id becomes "0" and a fresh code is fetched for
            ' "Price".
            If sId.Length = 0 Then
                l_id.Text = "0"
                t_code.EditValue = CA.GetCode("Price")
            End If
            If sId.Length > 0 Then
                ' CLng makes the filter carry a number only, so "15" gives " and id=15". Text that
                ' is not numeric throws, and so does a missing row at Rows(0); either case lands
                ' in the Catch with nothing loaded.
                dt = DA.Info("*", " and id=" & CLng(sId).ToString(), "")
                Dim dr As DataRow = dt.Rows(0)
                t_code.EditValue = dr("code")
                t_pricename.EditValue = dr("pricename")
                t_mnemonic.EditValue = dr("mnemonic")
                t_mototype.EditValue = dr("mototype")
                s_transportType.EditValue = dr("transporttype")
                t_des.EditValue = dr("des")
                t_dep.EditValue = dr("dep")
                t_mlg.EditValue = dr("mlg")
                s_pricetype.EditValue = dr("pricetype")
                t_min.EditValue = dr("minvalue")
                t_max.EditValue = dr("maxvalue")
                t_price.EditValue = dr("price")
                t_mem.EditValue = dr("mem")
                dr = Nothing
                dt.Dispose()
            End If
        Catch ex As Exception
            ' In VB, Err reflects the caught exception, so its message is shown.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim sId As String = l_id.Text
        Dim sCode As String = t_code.Text
        ' ReplaceYH is applied only to the free-text fields: name, des, dep, mnemonic and mem.
        Dim sPriceName As String = IxteTo.StrOp.ReplaceYH(t_pricename.Text)
        Dim sMototype As String = t_mototype.Text
        Dim sTransportType As String = s_transportType.Text
        Dim sDes As String = IxteTo.StrOp.ReplaceYH(t_des.Text)
        Dim sDep As String = IxteTo.StrOp.ReplaceYH(t_dep.Text)
        Dim sMlg As String = t_mlg.Text
        Dim sPricetype As String = s_pricetype.Text
        Dim sMin As String = t_min.Text
        Dim sMax As String = t_max.Text
        Dim sPrice As String = t_price.Text
        Dim sMnemonic As String = IxteTo.StrOp.ReplaceYH(t_mnemonic.Text)
        Dim sMem As String = IxteTo.StrOp.ReplaceYH(t_mem.Text)
        Dim sLastOperatorCode As String = IxteTo.PublicInfo.UserInfo.UserCode

        ' Arguments are positional, so transport type comes before des, dep, mlg, price type and
        ' mototype to match SaveUpdateInfo. The panel and t_code are passed in as well.
        If BF.SaveUpdateInfo(sId, sCode, sPriceName, sTransportType, sDes, sDep, sMlg, sPricetype, sMototype, sMin, sMax, _
            sPrice, sMnemonic, sMem, sLastOperatorCode, PanelControl1, t_code) Then
            ' When the form was opened with ShowDialog, setting DialogResult closes it and reports
            ' Yes to the caller. A failed save leaves it open.
            Me.DialogResult = DialogResult.Yes
        End If

    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_mlg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_mlg.DoubleClick
        Try
            ' This recomputes t_mlg from the current transport type, des and dep texts. It runs
            ' again on each double-click and overwrites any typed value.
            t_mlg.EditValue = BF.ViewMlg(s_transportType.Text, t_des.Text, t_dep.Text)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_des_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_des.ButtonClick
        Try
            ' tb must be assigned before ShowDialog, because the same picker form serves both
            ' t_des and t_dep.
            tb = t_des
            Dim di As New IxteTo.FormAreaList
            di.a = Me
            di.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_dep_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_dep.ButtonClick
        Try
            tb = t_dep
            Dim di As New IxteTo.FormAreaList
            di.a = Me
            di.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_mototype_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_mototype.ButtonClick
        Try
            ' Same pattern as t_des, but with the moto type list form.
            tb = t_mototype
            Dim di As New IxteTo.FormMotoTypeList
            di.a = Me
            di.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
