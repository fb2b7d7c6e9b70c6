' Validates one cargo line of an order, fills in the package's length, width and height from the
' package table, then inserts or updates the line depending on id.
Imports IxteTo
Imports IxteTo.PublicClass
Imports IxteTo.FormCss

Public Class OrderCargo
    Dim pi As New TalvaRix.PackageInfoDB
    Dim da As New TalvaRix.CargoInfoDB

    '保存修改信息
    Public Function SaveUpdateInfo(ByVal id As String, ByVal orderno As String, ByVal cargoname As String, ByVal package As String, ByVal pcs As String, ByVal wt As String, ByVal vol As String, ByVal mem As String, ByVal opNo As String, ByVal GroupName As DevExpress.XtraEditors.GroupControl) As Boolean
        '验证
        If StrJudge.Empty(cargoname, "品名") Then Exit Function
        If StrJudge.Empty(package, "包装方式") Then Exit Function
        If StrJudge.Zero(pcs, "件数") Then Exit Function
        If StrJudge.Zero(vol, "体积") Then Exit Function

        '查出长宽高
        Dim l As String = 1
        Dim w As String = 1
        Dim h As String = 1
        Dim dt As New DataTable
        dt = pi.Info("length,width,height", " and package='" & Replace(package, "'", "''") & "'", "")
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                l = .Item(0)
                w = .Item(1)
                h = .Item(2)
            End With
        End If

        '添加
        If CDbl(id) = 0 Then
            da.Insert(orderno, cargoname, package, pcs, wt, vol, l, w, h, mem, opNo)
            ' After an insert, a True answer from SaveSuccess1 clears the group's controls and
            ' returns False. An id above 0 updates instead and returns True.
            If SaveSuccess1() Then
                ClearControl1(GroupName)
                Return False
            Else
                Return True
            End If
        End If
        '修改
        If CDbl(id) > 0 Then
            da.Update(orderno, cargoname, package, pcs, wt, vol, l, w, h, mem, opNo, " id=" & CLng(id) & "")
            EditSuccess()
            Return True
        End If
    End Function


End Class
