' Restores the application's Access database by copying a user-chosen file over LogisticsDb.mdb in
' the folder named by DB.ini, or the startup folder when that file is empty. The t_file button
' fills in the source path, and b_back checks it and performs the copy.
Option Strict Off
Option Explicit On

Imports system.io
Public Class FormDBReturn
    Inherits IxteTo.FormCss

    Private Sub FormDBReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub t_file_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_file.ButtonClick
        Dim ofile As New OpenFileDialog
        ' The dialog result is ignored; on cancel FileName stays empty, which then fails the .mdb
        ' check in b_back.
        ofile.ShowDialog()
        Me.t_file.Text = ofile.FileName
    End Sub

    Private Sub b_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_back.Click
        Try
            If Not t_file.Text() Is Nothing Then
                ' Only the presence of ".mdb" anywhere in the path is checked, not the file's
                ' contents.
                If t_file.Text().IndexOf(".mdb") <> -1 Then

                Else
                    MsgBox("非有效文件！")
                    Exit Sub
                End If
            End If
            Dim objReader As New StreamReader(System.Windows.Forms.Application.StartupPath() + "\DB.ini")
            Dim strdb As String = objReader.ReadToEnd
            objReader.Close()
            If strdb = "" Then
                strdb = System.Windows.Forms.Application.StartupPath()
            End If
            ' The third argument allows overwriting, so the current database is replaced outright
            ' by the selected file.
            File.Copy(t_file.Text(), strdb + "\LogisticsDb.mdb", True)
            MsgBox("数据还原成功！", , "提示")
            Me.Close()
        Catch exp As System.Exception
            MsgBox("还原失败：" & Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Dispose()
    End Sub
End Class
