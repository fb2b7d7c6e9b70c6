' Soft-deletes the rows selected in a DevExpress grid. After the user confirms, each method hands
' MassUpdate the grid and an update statement ending at "where id in". That statement sets isdel=1
' and records the current user and time. The three methods differ only in their audit column
' names.
Imports DevExpress.XtraGrid.Views.Grid
Public Class DeleteInfo
    Public Function DeleteData(ByVal GV As GridView, ByVal TableName As String) As Boolean
        ' With nothing selected, or when the user declines, the function returns its default,
        ' False; only a confirmed update returns True.
        If GV.SelectedRowsCount = 0 Then
            Exit Function
        End If
        Dim Mass As New UpdateData.MassUpdate
        If PublicClass.DeleteYesNo() Then
            Mass.Update(GV, "update " & TableName & " set isdel=1, updtuser='" & PublicInfo.UserInfo.UserName & "',updtdate='" & Now() & "' where id in", 0)
            PublicClass.DeleteSuccess()
            Return True
        Else
            Exit Function
        End If
    End Function
    Public Function DeleteData1(ByVal GV As GridView, ByVal TableName As String) As Boolean
        If GV.SelectedRowsCount = 0 Then
            Exit Function
        End If
        Dim Mass As New UpdateData.MassUpdate
        If PublicClass.DeleteYesNo() Then
            ' Same as DeleteData, but writes the user and time into delPerson and delDate.
            Mass.Update(GV, "update " & TableName & " set isdel=1, delPerson='" & PublicInfo.UserInfo.UserName & "',delDate='" & Now() & "' where id in", 0)
            PublicClass.DeleteSuccess()
            Return True
        Else
            Exit Function
        End If
    End Function
    Public Function DeleteData2(ByVal GV As GridView, ByVal TableName As String) As Boolean
        If GV.SelectedRowsCount = 0 Then
            Exit Function
        End If
        Dim Mass As New UpdateData.MassUpdate
        If PublicClass.DeleteYesNo() Then
            ' Same as DeleteData, but the timestamp goes into updttime instead of updtdate.
            Mass.Update(GV, "update " & TableName & " set isdel=1, updtuser='" & PublicInfo.UserInfo.UserName & "',updttime='" & Now() & "' where id in", 0)
            PublicClass.DeleteSuccess()
            Return True
        Else
            Exit Function
        End If
    End Function
End Class
