Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' 测试用: 每个测试一个新数据库 (由 LogisticsDb.sql 建在临时目录, DB.ini 指向它), 并代答消息框
Public Class TestDb
    ''' <summary>
    ''' Temp folder holding the current test's databases; SystemTests builds file paths from it.
    ''' </summary>
    Public Shared Folder As String

    Public Shared Sub Fresh()
        ' A new GUID on each call gives every test its own folder, so no test sees another test's
        ' data.
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "logistics-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim sql As String = IO.Path.Combine(Application.StartupPath, "LogisticsDb.sql")
        ' The working and the central database are both built from the same SQL script, so they
        ' start with the same schema and seed rows.
        For Each name As String In New String() {"LogisticsDb.mdb", "LogisticsUp.mdb"}
            Dim p As New Process()
            p.StartInfo = New ProcessStartInfo("sqlite3", """" & IO.Path.Combine(Folder, name) & """")
            p.StartInfo.UseShellExecute = False
            p.StartInfo.RedirectStandardInput = True
            p.Start()
            p.StandardInput.Write(IO.File.ReadAllText(sql))
            ' Closing stdin ends sqlite3's input; without it WaitForExit would not return.
            p.StandardInput.Close()
            p.WaitForExit()
        Next
        ' Written only after both files exist; each ini file holds just the folder path.
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "DB.ini"), Folder)
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "UpDB.ini"), Folder)
    End Sub

    Public Shared Sub Exec(ByVal sql As String)
        ' The assertion makes a failed seed statement fail the test at once rather than later.
        Assert.True(New DBOP.DBOP().Update(sql))
    End Sub

    Public Shared Function Query(ByVal sql As String) As DataTable
        Return New DBOP.DBOP().search(sql).Tables(0)
    End Function
End Class

Public Class Dialogs
    ' 出现过的消息框文字, 以及对 是/否 框依次给出的回答
    Public Shared Messages As New List(Of String)
    Public Shared Answers As New Queue(Of DialogResult)
    Private Shared WithEvents Poll As Timer

    Public Shared Sub Start()
        ' 上一个测试留下的窗体先关掉, 免得被当成这个测试的对话框
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        Messages.Clear()
        Answers.Clear()
        ' The timer and the ThreadException handler are created only once per process; later calls
        ' just restart polling, which avoids duplicate handlers.
        If Poll Is Nothing Then
            ' 事件里未捕获的异常也记下
            AddHandler Application.ThreadException, Sub(s, e) Messages.Add(e.Exception.Message)
            Poll = New Timer()
            Poll.Interval = 50
        End If
        Poll.Start()
    End Sub

    Private Shared Sub Poll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Poll.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            ' Message boxes are found by type name and their text is read from a private field, so
            ' the program needs no test hook.
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                ' Setting DialogResult closes the modal box; with nothing queued it answers OK.
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub
End Class

' 桌面打开程序的替身: PATH 最前放一个 xdg-open, 把交给它的地址或文件夹记下
Public Class Opener
    Private Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "logistics-opener")
    Private Shared ReadOnly Log As String = IO.Path.Combine(Folder, "opened")

    Public Shared Sub Install()
        IO.Directory.CreateDirectory(Folder)
        Dim script As String = IO.Path.Combine(Folder, "xdg-open")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> """ & Log & """" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' The folder is prepended only once, so repeated installs don't keep growing PATH.
        If Not path.StartsWith(Folder) Then Environment.SetEnvironmentVariable("PATH", Folder & ":" & path)
        ' Clears earlier entries so that Opened returns only this test's entries.
        IO.File.Delete(Log)
    End Sub

    ' 如同点击链接
    Public Shared Sub Follow(ByVal link As LinkLabel)
        ' OnLinkClicked is protected, so it is invoked by reflection with the first link, as a
        ' click would be.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ' 交给桌面的各项 (xdg-open 是另一个进程, 稍等它写下)
    Public Shared Function Opened() As String()
        ' Polls up to 50 times at 100 ms, about five seconds in all, then returns an empty array.
        For i As Integer = 1 To 50
            If IO.File.Exists(Log) Then Return IO.File.ReadAllLines(Log)
            Threading.Thread.Sleep(100)
        Next
        Return New String() {}
    End Function
End Class
