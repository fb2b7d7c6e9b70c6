''' <summary>
''' Opens every concrete Form type in the two program assemblies in turn and fails, naming each form
''' that threw or left any dialog message. One order row is inserted first, and the four forms in
''' byOrder get its id in their non-public l_id property before Show, as their opener fills it. Each
''' form is shown, given one DoEvents pass so queued messages such as Shown are handled, then closed
''' and disposed; the message record is cleared before each form.
''' </summary>
<Collection("ui")>
Public Class FormsTests
    Public Sub New()
        TestDb.Fresh()
        Dialogs.Start()
    End Sub

    ' 每个窗体都能打开: 没有异常, 也没有 Load 里报出的错误框
    <Fact>
    Public Sub EveryFormOpens()
        IxteTo.PublicInfo.UserInfo.UserDT = TestDb.Query("select * from userinfo where code='admin'")
        TestDb.Exec("insert into OrderInfo (orderno) values ('T1')")
        Dim orderId As String = TestDb.Query("select id from OrderInfo").Rows(0)(0).ToString()
        ' 这些窗体由订单详细打开, 打开者先填 l_id
        Dim byOrder As String() = {"FormHD", "FormHDCW", "FormMotoGo", "FormSigned"}
        Dim failed As New List(Of String)
        For Each asm As Reflection.Assembly In New Reflection.Assembly() {GetType(ZalraLio.FormMain).Assembly, GetType(IxteTo.FormCss).Assembly}
            For Each t As Type In asm.GetTypes()
                If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract Then Continue For
                Dialogs.Messages.Clear()
                Try
                    Dim f As Form = CType(Activator.CreateInstance(t), Form)
                    If Array.IndexOf(byOrder, t.Name) >= 0 Then CType(t.GetProperty("l_id", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Label).Text = orderId
                    f.Show()
                    Application.DoEvents()
                    f.Close()
                    f.Dispose()
                Catch ex As Exception
                    Dialogs.Messages.Add(ex.GetBaseException().Message)
                End Try
                If Dialogs.Messages.Count > 0 Then failed.Add(t.Name & ": " & String.Join(" | ", Dialogs.Messages))
            Next
        Next
        Assert.Equal("", String.Join(vbLf, failed))
    End Sub
End Class
