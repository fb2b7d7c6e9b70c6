' A FormCss-derived dialog that shows fixed contact details. On load it fills Label1 with the main
' contact block and Label3 with hotline and fax lines. Clicking LinkLabel1 opens the site address
' in the system's default handler. On Unix it falls back to xdg-open, and any failure is silently
' ignored.
Imports IxteTo

Public Class FormConnect
    Inherits FormCss

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Both labels begin with vbCrLf, so their text starts below the top edge. Label1 starts two
    ''' blank lines down.
    ''' </summary>
    Private Sub FormConnect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = vbCrLf + vbCrLf + _
            "            公司名称:示例物流科技集团  " + vbCrLf + vbCrLf + vbCrLf + _
            "  网站运营部   " + vbCrLf + vbCrLf + _
            "  地址：示例区样板路100号200室    邮编:000000 " + vbCrLf + vbCrLf + _
            "  传真：000-55500063 " + vbCrLf + vbCrLf + _
            "  联系人： " + vbCrLf + _
            "         陈小姐    Tel：55500019  E-mail：chen@logistics-hub.example " + vbCrLf + _
            "         赵先生    Tel：55500029  E-mail：zhao@logistics-hub.example " + vbCrLf + _
            "         孙先生    Tel：55500028  E-mail：sun@logistics-hub.example  " + vbCrLf + _
            "         周先生    Tel：55500023  E-mail：zhou@logistics-hub.example " + vbCrLf + _
            "         吴先生    Tel：55500025  E-mail：wu@logistics-hub.example  " + vbCrLf + _
            "         郑小姐    Tel：55500020  E-mail：zheng@logistics-hub.example  "
        Me.Label3.Text = vbCrLf + "  专线招商热线：000-55500059  000-55500067 " + vbCrLf + vbCrLf + "          传真：000-55500063"
    End Sub

    ''' <summary>
    ''' The inner Try catches a Win32Exception only when running on Unix, and then retries through
    ''' xdg-open. Any other exception, including one thrown by that retry, reaches the empty outer
    ''' Catch. A failed launch therefore neither crashes the form nor shows the user any message.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Try
                ' Passing the address as the file name asks the operating system shell to open it
                ' with its default program.
                System.Diagnostics.Process.Start("http://www.logistics-hub.example")
            Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
                ' Mono 6.8 cannot shell-open an address (mono/mono#19836): xdg-open can
                System.Diagnostics.Process.Start("xdg-open", "http://www.logistics-hub.example")
            End Try
        Catch ex As Exception
        End Try
    End Sub
End Class
