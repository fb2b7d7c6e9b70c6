''' <summary>
''' Shows the login dialog, then runs the main form only if LoginResult is true.
''' </summary>
Module Sub_Main
    Public LoginResult As Boolean
    <STAThread()> Sub main()
        Dim sb As New FormLogin
        sb.ShowDialog()
        If LoginResult Then
            Application.Run(New FormMain)
        End If
    End Sub

End Module
