' Backs up the application's Access database by copying LogisticsDb.mdb to a path the user picks.
' The t_file button fills the text box with a save path ending in .mdb, then b_back reads the
' database folder from DB.ini and copies the file there.
Option Strict Off
Option Explicit On
Imports system.io
Public Class FormDBBack
    Inherits IxteTo.FormCss

    Private Sub FormDBBack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub b_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_back.Click
        Try
            If t_file.Text().Trim() = "" Then
                MsgBox("先选择目录保存!")
            Else
                ' Existing targets are rejected with a message first, so the later copy never
                ' replaces an earlier backup.
                If File.Exists(t_file.Text.Trim) = True Then
                    MsgBox("已有此文件!不可覆盖!", , "提示")
                    Exit Sub
                End If
                ' The whole text of DB.ini in the startup folder is used as the database folder;
                ' an empty file falls back to the startup folder itself.
                Dim objReader As New StreamReader(System.Windows.Forms.Application.StartupPath() + "\DB.ini")
                Dim strdb As String = objReader.ReadToEnd
                objReader.Close()
                If strdb = "" Then
                    strdb = System.Windows.Forms.Application.StartupPath()
                End If

                File.Copy(strdb + "\LogisticsDb.mdb", t_file.Text())
                MsgBox("备份成功", , "提示")
                Me.Close()
            End If
        Catch exp As System.Exception
            MsgBox("备份失败：" & Err.Description)
        End Try
    End Sub

    Private Sub t_file_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles t_file.ButtonClick
        Dim ofile As New SaveFileDialog
        ofile.Filter = "所有文件(*.*)|"
        ofile.DefaultExt = ".mdb"
        ofile.AddExtension = True
        If ofile.ShowDialog() = DialogResult.Cancel Then
            Me.t_file.Text = ""
            Exit Sub
        End If
        ' A name containing .mdb after its first character is kept as is; otherwise the extension
        ' is appended, so "C:\bak\day1" becomes "C:\bak\day1.mdb".
        If ofile.FileName.IndexOf(".mdb") > 0 Then
            Me.t_file.Text = ofile.FileName
        Else
            Me.t_file.Text = ofile.FileName + ".mdb"
        End If
    End Sub
End Class
