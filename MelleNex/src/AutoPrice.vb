' Backs the automatic quote screens: it soft-deletes selected grid rows, validates and saves one
' quote as an insert or an update, and looks up the mileage between two places. Each public method
' shows its own message boxes. A failed check ends the method early with its default result, False
' or Nothing. SaveUpdateInfo chooses insert or update by the numeric value of id. After an insert
' it can refill the code box with a new code so the next quote can be entered.
Imports IxteTo
Imports IxteTo.PublicClass
Imports IxteTo.UpdateData
Imports IxteTo.FormCss
Imports DBOP
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class AutoPrice
    Dim da As New TalvaRix.AutoPriceDB
    Dim cc As New IxteTo.PublicClass
    Dim up As New IxteTo.UpdateData.MassUpdate
    Dim ca As New TalvaRix.CodeAdmDB()

    '删除自动报价信息
    Public Function DeleteInfo(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal OPNo As String) As Boolean
        ' With no row selected the function ends at once and returns False, without asking for
        ' confirmation.
        If GV.SelectedRowsCount = 0 Then
            Exit Function
        End If
        If DeleteYesNo() = True Then
            ' Selected quotes are flagged isdel=1 rather than removed; quotes in the operator
            ' number are doubled. The last argument is a column index: 12 is id in FormPriceList's grid.
            up.Update(GV, "update AutoPriceInfo set isdel=1, updtuser='" & Replace(OPNo, "'", "''") & "',updtdate='" & Now() & "' where id in", 12)
            DeleteSuccess()
            DeleteInfo = True
        Else
            Exit Function
        End If
    End Function

    '保存修改信息
    Public Function SaveUpdateInfo(ByVal id As String, ByVal code As String, ByVal pricename As String, ByVal transporttype As String, ByVal des As String, ByVal dep As String, ByVal mlg As String, ByVal pricetype As String, ByVal mototype As String, ByVal min As String, ByVal max As String, ByVal price As String, ByVal mnemonic As String, ByVal mem As String, ByVal OPNo As String, ByVal PanelName As DevExpress.XtraEditors.PanelControl, ByVal t_code As DevExpress.XtraEditors.TextEdit) As Boolean
        '验证
        If StrJudge.Empty(pricename, "报价名称") Then Exit Function
        If StrJudge.Empty(transporttype, "运输范围") Then Exit Function
        If StrJudge.Empty(des, "始发地") Then Exit Function
        If StrJudge.Empty(dep, "目的地") Then Exit Function
        If StrJudge.Empty(pricetype, "报价方式") Then Exit Function
        ' Only volume and weight quotes use a range. max must be nonzero, min filled in, and max
        ' at least min, so min 10 with max 5 is rejected.
        If pricetype = "体积" Or pricetype = "重量" Then
            If StrJudge.Zero(max, pricetype & "最大值") Then Exit Function
            If StrJudge.Empty(min, pricetype & "最小值") Then Exit Function
            If CSng(max) < CSng(min) Then
                MsgBox("最大值必须大于或等于最小值！")
                Exit Function
            End If
        Else
            min = 0
            max = 0
        End If


        If StrJudge.Zero(price, "价格") Then Exit Function
        '添加
        If CDbl(id) = 0 Then
            da.Insert(code, pricename, transporttype, des, dep, mlg, pricetype, mototype, min, max, price, mnemonic, mem, OPNo)
            ' When SaveSuccess answers True, the code box gets a fresh code from GetCode("price")
            ' and the result is False; otherwise the result is True.
            If cc.SaveSuccess(PanelName) Then
                t_code.EditValue = ca.GetCode("price")
                Return False
            Else
                Return True
            End If

        End If
        '修改
        If CDbl(id) > 0 Then
            da.Update(code, pricename, transporttype, des, dep, mlg, pricetype, mototype, min, max, price, mnemonic, mem, OPNo, " id=" & CLng(id) & "")
            EditSuccess()
            Return True
        End If

    End Function

    Public Function ViewMlg(ByVal transporttype As String, ByVal start As String, ByVal arrive As String) As String
        If StrJudge.Empty(start, "始发地") Then Exit Function
        If StrJudge.Empty(arrive, "目的地") Then Exit Function
        Dim db As New TalvaRix.MlgInfoDB
        Dim dt As New DataTable
        Dim type As String

        ' Blank, 国内 and 省/市内 map to mileage type 1, and 国际运输 maps to type 2. The value is held in
        ' a String and placed unquoted in the filter.
        If transporttype = "" Or transporttype = "国内" Or transporttype = "省/市内" Then
            type = 1
        End If

        If transporttype = "国际运输" Then
            type = 2
        End If

        dt = db.Info("mlg", " and start='" & Replace(start, "'", "''") & "' and arrive='" & Replace(arrive, "'", "''") & "' and type=" & type & "", "order by id")
        ' Only the first column of the first matching row, ordered by id, is returned. With no
        ' match the user is told and the result is Nothing.
        If dt.Rows.Count = 0 Then
            MsgBox("没有" & start & "到" & arrive & "的里程记录！")
        Else
            ViewMlg = dt.Rows(0).Item(0)
        End If

    End Function
End Class
