' Opens the dialogs and files linked to an order: motorcycle registration, signing, HD and HDCW
' records, a documents folder, and the dealer list with add, edit and delete. Most handlers first
' check whether t_orderno is still editable, which marks an unsaved order, and stop with a message
' if so. A dialog gets the order's l_id or order number through its own label. When it returns
' Yes, the form reloads through OrderInfo_Load, or the dealer grid rebinds through CsDGBind. Any
' exception is shown as a message box instead of reaching the caller.
Imports System.Data.OleDb
Imports MelleNex
Imports IxteTo
Imports DevExpress.XtraEditors.Validator.Rules

Partial Public Class FormOrderInfo
    Inherits FormCss



#Region "摩托车信息"
    '摩托车信息登记
    Private Sub b_motogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_motogo.Click
        Dim myForm As FormMotoGo
        Try
            '判断保存状态
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Return
            End If
            myForm = New FormMotoGo
            myForm.l_id.Text = l_id.Text
            ' Only a Yes result triggers the reload, so a cancelled dialog leaves the form's
            ' current values untouched.
            If myForm.ShowDialog = DialogResult.Yes Then

                ' The whole form is reloaded, not just one field, so every control shows what the
                ' dialog changed.
                OrderInfo_Load(Me, e)

            End If
        Catch ex As Exception
            ' Err.Description here holds the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_sign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_sign.Click
        Dim myForm As FormSigned
        Try
            '判断保存状态
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Return
            End If
            myForm = New FormSigned
            myForm.l_id.Text = l_id.Text
            If myForm.ShowDialog = DialogResult.Yes Then
                OrderInfo_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "其他资料"
    Private Sub b_opendocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_opendocuments.Click
        Try
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Return
            End If
            Dim fileSrc As New FileSrc
            ' The inner Try only handles the Unix shell-open failure; any other error goes to the
            ' outer Catch and is shown to the user.
            Try
                System.Diagnostics.Process.Start(fileSrc.getDocumentsSrc(t_orderno.Text))
            Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
                ' Mono 6.8 cannot shell-open a folder or address (mono/mono#19836): xdg-open can
                System.Diagnostics.Process.Start("xdg-open", """" & fileSrc.getDocumentsSrc(t_orderno.Text).Replace("\", "/") & """")
            End Try
            fileSrc = Nothing
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "车商资料"

    Private Sub b_addcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addcs.Click
        Try
            'orderinfo没有保存是不能添加车商
            If t_orderno.Enabled Then
                MsgBox("请先保存订单信息！")
                Return
            End If
            Dim myform As New FormCsInfo
            ' The dealer dialog is keyed by order number, not by l_id as the other dialogs are.
            myform.l_orderno.Text = t_orderno.Text
            If myform.ShowDialog = Windows.Forms.DialogResult.Yes Then
                CsDGBind()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_editcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editcs.Click
        Try
            Dim myform As New FormCsInfo
            ' With no focused row the cell value is Nothing, and CStr turns it into an empty
            ' string, which the check below uses to return without opening the dialog.
            myform.l_id.Text = CStr(GV3.GetRowCellValue(GV3.FocusedRowHandle, GV3.Columns(0)))
            myform.l_orderno.Text = t_orderno.Text
            If myform.l_id.Text = "" Then Return
            If myform.ShowDialog = Windows.Forms.DialogResult.Yes Then
                CsDGBind()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_delcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delcs.Click
        Try
            ' With nothing selected there is nothing to delete, so DeleteData is never called.
            If GV3.SelectedRowsCount = 0 Then Return
            Dim deleteinfo As New IxteTo.DeleteInfo
            ' The grid is rebound only when DeleteData reports True, so a refused or failed delete
            ' leaves the current rows on screen.
            If deleteinfo.DeleteData(GV3, "cslist") Then CsDGBind()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


#End Region

    Private Sub t_cs_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_cs.ButtonClick
        Try
            ' tb is a field of the form shared with other code; it records which editor, here
            ' t_cs, opened the client list, and the list gets this form through its a member.
            tb = Me.t_cs
            Dim myForm As New FormClientList
            myForm.a = Me
            myForm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub b_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hd.Click
        Try
            '判断保存状态
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Return
            End If
            Dim myForm As New FormHD
            myForm.l_id.Text = l_id.Text
            If myForm.ShowDialog = DialogResult.Yes Then
                OrderInfo_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_hdcw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_hdcw.Click
        Try
            '判断保存状态
            If t_orderno.Enabled Then
                MsgBox("请先保存订单！")
                Return
            End If
            Dim myForm As New FormHDCW
            myForm.l_id.Text = l_id.Text
            If myForm.ShowDialog = DialogResult.Yes Then
                OrderInfo_Load(Me, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub t_other_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_other.ButtonClick
        Try
            ' The same client list serves t_other, and setting tb here is what tells the two
            ' callers apart.
            tb = Me.t_other
            Dim myForm As New FormClientList
            myForm.a = Me
            myForm.ShowDialog()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
