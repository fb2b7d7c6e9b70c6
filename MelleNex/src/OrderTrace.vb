' Validates one tracking event of an order, joins its date and time into one value, and either
' inserts it or updates the event whose id is given.
Imports IxteTo
Imports IxteTo.PublicClass
Imports IxteTo.FormCss

Public Class OrderTrace

    '保存修改信息
    Public Function SaveUpdateInfo(ByVal id As String, ByVal orderno As String, ByVal tracestate As String, ByVal tracedes As String, ByVal tracedate As String, ByVal tracetime As String, ByVal mem As String, ByVal opNo As String, ByVal GroupName As DevExpress.XtraEditors.GroupControl) As Boolean
        '验证
        If StrJudge.Empty(tracestate, "跟踪状态") Then Exit Function
        If StrJudge.Empty(tracedes, "跟踪描述") Then Exit Function
        If StrJudge.Empty(tracedate, "发生时间") Then Exit Function
        tracedate = tracedate + " " + tracetime
        If StrJudge.DateYesNo(tracedate, "发生时间") Then Exit Function

        Dim db As New TalvaRix.OrderTraceDB
        '添加
        If CDbl(id) = 0 Then
            db.Insert(orderno, tracestate, tracedes, tracedate, mem, opNo)
            ' After an insert, a True answer from SaveSuccess1 clears the group and returns False.
            ' An update returns True, and an id below 0 returns False without saving.
            If SaveSuccess1() Then
                ClearControl1(GroupName)
                Return False
            Else
                Return True
            End If
        End If
        '修改
        If CDbl(id) > 0 Then
            db.Update(tracestate, tracedes, tracedate, mem, opNo, " id=" & CLng(id) & "", orderno)
            EditSuccess()
            Return True
        End If
    End Function

End Class
