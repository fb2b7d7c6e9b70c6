' Stand-in for the COM mail component jmail.Message (not to be had here): the members
' IxteTo.EMail.SendMail calls, sending through System.Net.Mail.SmtpClient.
Imports System.Net.Mail

Namespace jmail
    Public Class Message
        ''' <summary>
        ''' Silent and Logging are stored but never read. Send throws on any address or SMTP error
        ''' and otherwise returns True, whereas jmail with Silent set reports a failure by returning
        ''' False.
        ''' </summary>
        Public Silent As Boolean
        Public Logging As Boolean
        Public Charset As String = "GB2312"
        Public From As String = ""
        Public Subject As String = ""
        Public Body As String = ""
        Public MailServerUserName As Object
        Public MailServerPassWord As Object
        Public Priority As Integer = 3
        Private recipients As New List(Of String)
        Private attachments As New List(Of String)

        Public Sub AddRecipient(ByVal address As String)
            recipients.Add(address)
        End Sub

        Public Sub AddAttachment(ByVal path As String)
            attachments.Add(path)
        End Sub

        ' mailServer is "host" or "host:port"
        Public Function Send(ByVal mailServer As Object) As Boolean
            Dim server As String = CStr(mailServer)
            Dim port As Integer = 25
            If server.Contains(":") Then
                port = CInt(server.Substring(server.IndexOf(":") + 1))
                server = server.Substring(0, server.IndexOf(":"))
            End If
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(Charset)
            Using mail As New MailMessage()
                mail.From = New MailAddress(From)
                For Each r As String In recipients
                    mail.To.Add(r)
                Next
                mail.Subject = Subject
                mail.SubjectEncoding = enc
                mail.Body = Body
                mail.BodyEncoding = enc
                If Priority = 1 Then mail.Priority = MailPriority.High
                For Each f As String In attachments
                    mail.Attachments.Add(New Attachment(f))
                Next
                Using client As New SmtpClient(server, port)
                    If Not IsDBNull(MailServerUserName) AndAlso CStr(MailServerUserName) <> "" Then
                        client.Credentials = New System.Net.NetworkCredential(CStr(MailServerUserName), CStr(MailServerPassWord))
                    End If
                    client.Send(mail)
                End Using
            End Using
            Return True
        End Function

        Public Sub Close()
            recipients.Clear()
            attachments.Clear()
        End Sub
    End Class
End Namespace
