Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports ZalraLio

' O17 发送邮件: FormSendMail sends through the mailset row of the chosen sender to a loopback SMTP listener.
<Collection("ui")>
Public Class MailTests
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
    End Sub

    ' Answers one SMTP session on a free loopback port (AUTH LOGIN offered) and keeps what the client said;
    ' gives up after 20 seconds.
    Private Class Listener
        ''' <summary>
        ''' Port is the one the system gave the port-0 listener, read after Start; Said and Data are
        ''' filled on the worker thread, and the tests read them only after Wait.
        ''' </summary>
        Public ReadOnly Port As Integer
        Public ReadOnly Said As New List(Of String)
        Public Data As String = ""
        Private ReadOnly tcp As New TcpListener(IPAddress.Loopback, 0)
        Private ReadOnly worker As Threading.Thread

        Public Sub New()
            tcp.Start()
            Port = CType(tcp.LocalEndpoint, IPEndPoint).Port
            worker = New Threading.Thread(AddressOf Serve)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Private Sub Serve()
            ' Pending is polled against a deadline instead of blocking in AcceptTcpClient, so the
            ' thread ends by itself when no client connects within 20 seconds.
            Dim deadline As Date = Now.AddSeconds(20)
            Try
                While Not tcp.Pending()
                    If Now > deadline Then Exit Sub
                    Threading.Thread.Sleep(20)
                End While
                Using c As TcpClient = tcp.AcceptTcpClient()
                    ' A client that stops sending makes ReadLine throw after 10 seconds; the catch
                    ' below records that in Said with a "! " prefix.
                    c.ReceiveTimeout = 10000
                    Dim r As New IO.StreamReader(c.GetStream(), Encoding.ASCII)
                    Dim w As New IO.StreamWriter(c.GetStream(), Encoding.ASCII)
                    w.AutoFlush = True
                    w.NewLine = vbCrLf
                    w.WriteLine("220 test")
                    Do
                        Dim line As String = r.ReadLine()
                        If line Is Nothing Then Exit Do
                        Said.Add(line)
                        ' Commands are matched on their first word in upper case, so a MAIL FROM
                        ' line matches MAIL and falls to the plain 250 reply.
                        Select Case line.Split(" "c)(0).ToUpperInvariant()
                            ' The 250- line continues the EHLO reply and the 250 line ends it; the
                            ' expected transcript shows the client answering this offer with AUTH
                            ' LOGIN.
                            Case "EHLO" : w.WriteLine("250-test") : w.WriteLine("250 AUTH LOGIN")
                            Case "AUTH"
                                ' Each of the two 334 prompts is answered by one base64 line; the
                                ' decoded answers go into Said right after the AUTH line, which is
                                ' why the expected list has the user name and password there.
                                w.WriteLine("334 VXNlcm5hbWU6")
                                Said.Add(Encoding.UTF8.GetString(Convert.FromBase64String(r.ReadLine())))
                                w.WriteLine("334 UGFzc3dvcmQ6")
                                Said.Add(Encoding.UTF8.GetString(Convert.FromBase64String(r.ReadLine())))
                                w.WriteLine("235 ok")
                            Case "DATA"
                                w.WriteLine("354 go")
                                Dim sb As New StringBuilder
                                Do
                                    Dim d As String = r.ReadLine()
                                    ' The body ends at the line holding a single dot; every kept
                                    ' line gets its CRLF back, so Part can search for CRLF
                                    ' boundaries.
                                    If d Is Nothing OrElse d = "." Then Exit Do
                                    sb.Append(d).Append(vbCrLf)
                                Loop
                                Data = sb.ToString()
                                w.WriteLine("250 ok")
                            ' Only one connection is served: after QUIT, or when the client
                            ' disconnects, the listener is stopped.
                            Case "QUIT" : w.WriteLine("221 bye") : Exit Do
                            Case Else : w.WriteLine("250 ok")
                        End Select
                    Loop
                End Using
            Catch ex As Exception
                Said.Add("! " & ex.Message)
            Finally
                tcp.Stop()
            End Try
        End Sub

        Public Sub Wait()
            ' Join gives up after 20 seconds, so a stuck worker cannot hang the test.
            worker.Join(20000)
        End Sub
    End Class

    ' A sender kept as B14 keeps it (FormMailInfo 保存).
    Private Shared Sub SaveSender(ByVal email As String, ByVal user As String, ByVal pwd As String, ByVal server As String)
        Dim f As New IxteTo.FormMailInfo
        f.Show()
        f.t1.Text = email
        f.t2.Text = user
        f.t3.Text = pwd
        f.t4.Text = server
        f.b_save.PerformClick()
        f.Close()
    End Sub

    ' The send form for an order, as FormOrderInfo's 发送表格 opens it.
    Private Shared Function OpenSendMail(ByVal orderNo As String) As FormSendMail
        Dim f As New FormSendMail
        f.l_orderno.Text = orderNo
        f.Show()
        Return f
    End Function

    ' The body of the MIME part whose headers contain marker, and the headers themselves.
    Private Shared Function Part(ByVal data As String, ByVal marker As String, ByRef headers As String) As String
        ' Finds marker, then the first blank line after it, which ends that part's headers, so the
        ' body starts 4 characters later; headers run back to the CRLF and -- boundary before
        ' marker, and the body runs to the next one; marker must occur in data.
        Dim at As Integer = data.IndexOf(marker, StringComparison.OrdinalIgnoreCase)
        Dim start As Integer = data.IndexOf(vbCrLf & vbCrLf, at) + 4
        headers = data.Substring(data.LastIndexOf(vbCrLf & "--", at), start - data.LastIndexOf(vbCrLf & "--", at))
        Return data.Substring(start, data.IndexOf(vbCrLf & "--", start) - start)
    End Function

    ' =?charset?B|Q?...?= words decoded.
    Private Shared Function Words(ByVal s As String) As String
        ' Group 1 is the charset, group 2 the encoding letter and group 3 the text: B text is
        ' base64, Q text is quoted-printable with underscores standing for spaces.
        Return Regex.Replace(s, "=\?([^?]+)\?([BQ])\?([^?]*)\?=", Function(m) If(m.Groups(2).Value.ToUpper() = "B",
            Encoding.GetEncoding(m.Groups(1).Value).GetString(Convert.FromBase64String(m.Groups(3).Value)),
            QuotedPrintable(m.Groups(3).Value.Replace("_", " "), Encoding.GetEncoding(m.Groups(1).Value))), RegexOptions.IgnoreCase)
    End Function

    Private Shared Function QuotedPrintable(ByVal s As String, ByVal enc As Encoding) As String
        Dim bytes As New List(Of Byte)
        ' Soft line breaks are joined first; then =41 becomes the byte 65, any other character is
        ' taken as one byte, and the bytes are decoded with enc.
        s = s.Replace("=" & vbCrLf, "")
        Dim i As Integer = 0
        While i < s.Length
            If s(i) = "="c Then
                bytes.Add(Convert.ToByte(s.Substring(i + 1, 2), 16)) : i += 3
            Else
                bytes.Add(CByte(AscW(s(i)))) : i += 1
            End If
        End While
        Return enc.GetString(bytes.ToArray())
    End Function

    <Fact>
    Public Sub MailWithTheOrderFileReachesTheServer()
        ' The listener starts first so its port can go into the second sender's server; the first
        ' sender names port 1 on loopback and is not picked by this test.
        Dim smtp As New Listener()
        SaveSender("ops@example.com", "opsuser", "pw-1", "127.0.0.1:1")
        SaveSender("sales@example.com", "salesuser", "pw-2", "127.0.0.1:" & smtp.Port)
        Dim fs As New IxteTo.FileSrc
        fs.setDocuments("XL17")
        Dim file As String = IO.Path.Combine(fs.getDocumentsSrc("XL17"), "XL17订单明细.xls")
        ' 303 bytes encode to 404 base64 characters, long enough to span several encoded lines,
        ' which is why the attachment text is joined again before decoding.
        Dim content As Byte() = Encoding.ASCII.GetBytes(New String("x"c, 300) & "end")
        IO.File.WriteAllBytes(file, content)

        Dim f As FormSendMail = OpenSendMail("XL17")
        f.s_from.EditValue = "sales@example.com"
        f.t_send.Text = "customer@example.org"
        f.t_title.Text = "订单XL17明细"
        f.t_content.Text = "您好，附件是订单明细。"
        f.t_file.Text = file
        f.b_save.PerformClick()
        smtp.Wait()

        Assert.Equal({"保存成功！", "保存成功！", "发送成功！"}, Dialogs.Messages.ToArray())
        Assert.True(f.IsDisposed)
        ' the second sender's account, server and address
        Assert.Equal({"AUTH LOGIN", "salesuser", "pw-2", "MAIL FROM:<sales@example.com>", "RCPT TO:<customer@example.org>", "DATA", "QUIT"}, smtp.Said.Skip(1).ToArray())
        Dim headers As String = ""
        ' The subject is sent as encoded words, so it is decoded before comparing.
        Assert.Contains("Subject: 订单XL17明细" & vbCrLf, Words(smtp.Data))
        Assert.Equal("您好，附件是订单明细。", QuotedPrintable(Part(smtp.Data, "text/plain", headers), Encoding.GetEncoding("GB2312")).Trim())
        Assert.Contains("charset=gb2312", headers)
        Dim attached As Byte() = Convert.FromBase64String(Part(smtp.Data, "attachment", headers).Replace(vbCrLf, ""))
        Assert.Equal(content, attached)
        Assert.Contains("filename=""XL17订单明细.xls""", Words(headers))
    End Sub

    ' Missing sender or recipient stops before sending; so does an unsaved order.
    <Fact>
    Public Sub MailNeedsSenderRecipientAndASavedOrder()
        SaveSender("ops@example.com", "opsuser", "pw-1", "127.0.0.1:1")
        ' The clear drops the save message left by SaveSender, leaving only this test's messages.
        Dialogs.Messages.Clear()
        Dim f As FormSendMail = OpenSendMail("XL17")
        ' The first click has no sender and the second has a sender but no recipient; both must
        ' leave the form open.
        f.b_save.PerformClick()
        f.s_from.EditValue = "ops@example.com"
        f.b_save.PerformClick()
        Assert.False(f.IsDisposed)
        f.Close()
        Dim o As New FormOrderInfo
        o.Show()
        o.b_email.PerformClick()
        o.Close()
        Assert.Equal({"请选择发件人", "请输入收件人", "请先保存订单！"}, Dialogs.Messages.ToArray())
    End Sub

    ' A server that does not answer gives the failure text and leaves the form open.
    <Fact>
    Public Sub UnreachableServerReportsTheFailure()
        ' The probe takes a free port and releases it at once, so no listener is bound there when
        ' the form tries to send.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        SaveSender("ops@example.com", "opsuser", "pw-1", "127.0.0.1:" & port)
        Dialogs.Messages.Clear()
        Dim f As FormSendMail = OpenSendMail("XL17")
        f.s_from.EditValue = "ops@example.com"
        f.t_send.Text = "customer@example.org"
        f.t_title.Text = "t"
        f.t_content.Text = "c"
        f.b_save.PerformClick()
        Assert.Single(Dialogs.Messages)
        Assert.StartsWith("发送失败：", Dialogs.Messages(0))
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub
End Class
