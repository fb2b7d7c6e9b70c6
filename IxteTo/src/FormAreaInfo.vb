''' <summary>
''' Edits one area record. On load, an id in l_id fetches that row through da.Info and fills the
''' name, mnemonic and type editors; an empty l_id becomes "0" to mark a new record. Saving reads
''' l_id again, inserting when it is 0 and updating that id otherwise. l_id is the only state shared
''' between load and save.
''' </summary>
Public Class FormAreaInfo
    Inherits FormCss

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Dim da As New TalvaRix.CityInfoDB
    Dim br As New PublicClass
    Private Sub FormAreaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim s_id As String
            s_id = l_id.Text
            Dim DT As New DataTable
            ' An empty id means a new record; writing "0" sends b_save down the insert branch.
            If s_id.Length = 0 Then
                l_id.Text = "0"
            End If
            If s_id.Length > 0 Then
                ' The id is appended as an extra "and" filter, and only the first returned row is
                ' shown.
                DT = da.Info("*", " and id=" & CLng(s_id), "")
                With DT.Rows(0)
                    t_name.EditValue = .Item("cityname")
                    t_mnemonic.EditValue = .Item("mnemonic")

                    s_type.EditValue = .Item("typename")

                End With
                DT.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim s_id As String
            s_id = l_id.Text

            ' Single quotes are swapped for a typographic quote before the text reaches the data
            ' layer.
            Dim s_name As String = Replace(t_name.Text, "'", "’")
            Dim mnemonic As String = Replace(t_mnemonic.Text, "'", "’")

            Dim s_type2 As String = Replace(s_type.Text, "'", "’")
            Dim s_operator As String
            s_operator = PublicInfo.UserInfo.UserName
            ' The two type captions become the codes 0 and 1; any other text is passed on
            ' unchanged.
            If s_type2 = "国内货运" Then s_type2 = 0
            If s_type2 = "国际货运" Then s_type2 = 1
            ' Saving stops here when StrJudge.Empty reports the name as empty.
            If StrJudge.Empty(s_name, "名称") Then Exit Sub
            ' The id text is compared as a number: 0 inserts, a positive id updates that row.
            If s_id = 0 Then
                da.Insert(s_name, mnemonic, s_type2, s_operator)
                br.SaveSuccess(Panel1)
            End If
            If s_id > 0 Then

                da.Update(s_name, mnemonic, s_type2, s_operator, " id=" & CLng(s_id))
                PublicClass.EditSuccess()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' Closing the form by any route leaves the result as Yes, the same as the exit button.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
