''' <summary>
''' Edits one record through TalvaRix.OpTypeDB. On load it reads the id held in label l_id and, if
''' there is one, fills the name and memo editors from that row. Saving inserts when the id is zero
''' and updates that row otherwise. The exit button and form closing both set DialogResult to Yes.
''' </summary>
Public Class FormOpTypeInfo
    Inherits FormCss
    Dim da As New TalvaRix.OpTypeDB
    Dim br As New PublicClass
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormCargoTypeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim id As String
            id = Me.l_id.Text
            Dim tb As New System.Data.DataTable
            ' An empty id becomes "0", so saving later takes the insert branch; the local id stays
            ' empty, so no lookup runs.
            If id.Length = 0 Then Me.l_id.Text = "0"
            If id.Length > 0 Then
                tb = da.Info("*", " and id=" & CLng(id), "")
                ' This assumes the query returned a row; an empty table throws, and the catch
                ' reports it.
                With tb.Rows(0)
                    Me.t_name.EditValue = .Item("optype")
                    Me.t_mem.EditValue = .Item("mem")
                End With
                tb.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            Dim id As String = Me.l_id.Text
            Dim tMem As String
            ' Straight quotes become typographic quotes before the text reaches the data layer.
            Dim tName As String = Replace(Me.t_name.Text, "'", "’")
            tMem = Replace(Me.t_mem.Text, "'", "’")
            If StrJudge.Empty(tName, "属性名称") Then Exit Sub
            ' With id "0" a new row is inserted; with id "5", row 5 is updated instead.
            If CDbl(id) = 0 Then
                da.Insert(tName, tMem)
                br.SaveSuccess(Me.Panel1)
            End If
            If CDbl(id) > 0 Then
                da.Update(tName, tMem, " id=" & id)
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

    Private Sub Formcargotype_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
