' Edits one fee type's name and number on a form where the l_id label selects the mode. On load,
' an empty l_id becomes "0" and T_Code is filled from ca.GetCode("fee"); otherwise the row with
' that id fills the fields. Saving inserts when l_id is 0 and updates that row when it is above 0.
Imports TalvaRix
Public Class FormFeeTypeInfo
    Inherits IxteTo.FormCss

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

#Region "声明函数"
    Dim da As New FeeTypeInfoDB
    Dim br As New PublicClass
    Dim ca As New TalvaRix.CodeAdmDB
#End Region
#Region "窗体加载"
    Private Sub FormAreaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim id As String

        Try
            id = l_id.Text
            dt = New DataTable
            If id.Length = 0 Then
                l_id.Text = "0"
                T_Code.Text = ca.GetCode("fee")
            End If
            If id.Length > 0 Then
                ' CLng makes non-numeric text raise an error, which the Catch reports; an id with
                ' no matching row fails at Rows(0) the same way.
                dt = da.Info("*", " and id=" + CStr(CLng(id)), "")
                With dt.Rows(0)
                    t_name.EditValue = .Item("feetypename")
                    T_Code.EditValue = .Item("feetypeno")
                End With
                dt.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

    Private Sub b_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id, name As String
            Dim no As String
            id = l_id.Text
            ' Single quotes in both fields become ’ before validation and saving.
            no = Replace(T_Code.Text, "'", "’")
            name = Replace(t_name.Text, "'", "’")
            If StrJudge.Empty(name, "费用名称") = True Then
                Exit Sub
            End If
            If StrJudge.Empty(no, "费用编号") = True Then
                Exit Sub
            End If
            ' The l_id text is compared as a number, so the "0" set on load for a new record
            ' selects insert.
            If id = 0 Then
                da.Insert(no, name)
                ' T_Code gets a fresh code, ready for the next entry, only when this call returns
                ' True.
                If br.SaveSuccess(Panel1) Then T_Code.Text = ca.GetCode("fee")
            End If
            If id > 0 Then
                da.Update(no, name, " id=" & id)
                br.EditSuccess()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub FormDepartInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' Closing the form also gives the caller Yes, as the exit button does.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
