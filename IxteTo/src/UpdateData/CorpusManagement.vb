Namespace UpdateData
    ''' <summary>
    ''' Runs a caller-supplied SQL prefix against one grid column's values across all selected rows,
    ''' batching the value list. Update stores the prefix in sql11 and starts OpUpdate, which builds
    ''' each batch and hands it to oPSql; subclasses override oPSql to run more statements per
    ''' batch.
    ''' </summary>
    Public Class MassUpdate

        Public sql11 As String
        Public sql22 As String
        Public sql33 As String

        ''' <summary>
        ''' True as soon as any selected row's cell in column index col equals str, skipping DBNull
        ''' cells; otherwise the default False is returned.
        ''' </summary>
        Public Function StrEqual(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal col As Integer, ByVal str As String) As Boolean
            Dim i, j As Integer
            Try
                i = GV.SelectedRowsCount
                If i = 0 Then Exit Function
                i = i - 1
                For j = 0 To i
                    With GV

                        If Not IsDBNull(.GetRowCellValue(.GetSelectedRows()(j), GV.Columns(col))) Then
                            If .GetRowCellValue(.GetSelectedRows()(j), GV.Columns(col)) = str Then
                                StrEqual = True
                                Exit Function
                            End If
                        End If

                    End With
                Next
                StrEqual = False
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End Function

        ''' <summary>
        ''' Inverse check: True as soon as any selected row's cell differs from str, so False means
        ''' every selected cell equals str, or nothing is selected.
        ''' </summary>
        Public Function StrEmpty(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal col As Integer, ByVal str As String) As Boolean
            Dim i, j As Integer
            Try
                i = GV.SelectedRowsCount
                If i = 0 Then Exit Function
                i = i - 1
                For j = 0 To i
                    With GV
                        If .GetRowCellValue(.GetSelectedRows()(j), GV.Columns(col)) <> str Then
                            StrEmpty = True
                            Exit Function
                        End If
                    End With
                Next
                StrEmpty = False
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End Function

        ''' <summary>
        ''' col arrives as text and is converted to an Integer column index when passed to OpUpdate,
        ''' so it must be numeric, e.g. "0".
        ''' </summary>
        Public Overridable Sub Update(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal sql1 As String, ByVal col As String)
            sql11 = sql1
            OpUpdate(GV, 0, col)
        End Sub

        ''' <summary>
        ''' j is the index into GetSelectedRows where this batch starts; each call recomputes the
        ''' selection count.
        ''' </summary>
        Friend Sub OpUpdate(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal j As Integer, ByVal col As Integer)
            Dim i, k, n As Integer
            Dim sqlBac As String
            Try
                i = GV.SelectedRowsCount
                If i = 0 Then Exit Sub
                i = i - 1
                ' The leading 0 lets every value be appended with a comma. With selected values 12
                ' and 15 the list becomes " (0,12,15", and oPSql closes it to sql11 + "
                ' (0,12,15)".
                sqlBac = " (0"
                For k = j To i
                    With GV
                        sqlBac = sqlBac + "," & .GetRowCellValue(.GetSelectedRows()(k), GV.Columns(col))
                        ' The value that pushes the length past 3700 is already in the list and
                        ' stays in this batch; exiting here skips n = k + 1, leaving n equal to k.
                        If sqlBac.Length > 3700 Then Exit For
                        n = k + 1
                    End With
                Next
                oPSql(sqlBac)
                ' A finished loop leaves n at i + 1, ending recursion. With five selected rows (i
                ' = 4) and the limit crossed at k = 2, n = 2, so the next call starts at row 3.
                If n < i Then OpUpdate(GV, n + 1, col)
            Catch ex As Exception
                Throw
            End Try
        End Sub


        ''' <summary>
        ''' Runs one statement per batch with a new DBOP, appending the closing parenthesis;
        ''' subclasses override it to issue extra statements with the same list.
        ''' </summary>
        Public Overridable Sub oPSql(ByVal sqlBac As String)
            Try
                Dim db As New DBOP.DBOP
                db.Update(sql11 + sqlBac + ")")
                db = Nothing
            Catch ex As Exception
                Throw
            End Try
        End Sub
    End Class


    ''' <summary>
    ''' Same batching as MassUpdate, but each batch runs sql1 and then sql2 with the same value
    ''' list.
    ''' </summary>
    Public Class MassUpdate2
        Inherits MassUpdate
        Public Overloads Sub Update(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal sql1 As String, ByVal sql2 As String, ByVal col As String)
            sql11 = sql1
            sql22 = sql2
            OpUpdate(GV, 0, col)
        End Sub
        Public Overrides Sub oPSql(ByVal sqlBac As String)
            Try
                Dim db As New DBOP.DBOP
                db.Update(sql11 + sqlBac + ")")
                ' The second statement gets "))", so sql2 must open one more parenthesis than
                ' sql1.
                db.Update(sql22 + sqlBac + "))")
                db = Nothing
            Catch ex As Exception
                Throw
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Three statements per batch in order sql1, sql2, sql3, with sql3 also needing one extra open
    ''' parenthesis; if one throws, the later ones for that batch are not run.
    ''' </summary>
    Public Class MassUpdate3
        Inherits MassUpdate
        Public Overloads Sub Update(ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal sql1 As String, ByVal sql2 As String, ByVal sql3 As String, ByVal col As String)
            sql11 = sql1
            sql22 = sql2
            sql33 = sql3
            OpUpdate(GV, 0, col)
        End Sub
        Public Overrides Sub oPSql(ByVal sqlBac As String)
            Try
                Dim db As New DBOP.DBOP
                db.Update(sql11 + sqlBac + ")")
                db.Update(sql22 + sqlBac + "))")
                db.Update(sql33 + sqlBac + "))")
                db = Nothing
            Catch ex As Exception
                Throw
            End Try
        End Sub
    End Class


End Namespace
Public Class StrOp
    ''' <summary>
    ''' Replaces each ASCII apostrophe with the typographic ’, so the result has no single quotes.
    ''' </summary>
    Public Shared Function ReplaceYH(ByVal Str As String) As String
        Return Replace(Str, "'", "’")
    End Function
    ''' <summary>
    ''' Text before the first "/" after quote replacement, or empty when there is none: "ab/cd"
    ''' gives "ab".
    ''' </summary>
    Public Shared Function LeftStr(ByVal str As String) As String
        Dim num As String
        str = ReplaceYH(str)
        num = InStr(str, "/")
        If num > 0 Then
            str = Left(str, num - 1)
        Else
            str = ""
        End If
        Return str
    End Function
    ''' <summary>
    ''' Text after the first "/", or the whole string when there is none: "ab/cd/ef" gives "cd/ef".
    ''' </summary>
    Public Shared Function RightStr(ByVal str As String) As String
        Dim num As String
        str = ReplaceYH(str)
        num = InStr(str, "/")
        If num > 0 Then
            str = Right(str, str.Length - num)
        Else
            str = str
        End If
        Return str
    End Function

End Class
''' <summary>
''' Each check shows a prompt naming the field and returns True when the input is rejected, so
''' callers stop on True.
''' </summary>
Public Class StrJudge
    '判断是否为空
    Public Shared Function Empty(ByVal Str As String, ByVal ViewStr As String) As Boolean
        If Trim(Str).Length = 0 Then
            MsgBox("请输入" + ViewStr + "！")
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function Zero(ByVal Str As Decimal, ByVal ViewStr As String) As Boolean
        If Str = 0 Then
            MsgBox("请输入" + ViewStr + "！")
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function DateYesNo(ByVal Str As Date, ByVal ViewStr As String) As Boolean
        If Not (IsDate(Str)) Then
            MsgBox(ViewStr + "输入不正确！")
            Return True
        Else
            Return False
        End If
    End Function

End Class
''' <summary>
''' Sends one message through jmail, taking the SMTP user name, password and server from the
''' non-deleted mailset row matching the sender. Nothing catches errors, so a missing row or send
''' failure raises an exception rather than returning False.
''' </summary>
Public Class EMail
    Public Shared Function SendMail(ByVal from As String, ByVal send As String, ByVal file As String, ByVal title As String, ByVal content As String) As Boolean
        SendMail = False
        Dim msg As New jmail.Message
        msg.Silent = False
        msg.Logging = True
        msg.Charset = "GB2312"
        msg.AddRecipient(send)
        msg.From = from
        Dim db As New DBOP.DBOP
        Dim dr As DataRow = db.search("select * from mailset where isdel=0 and email='" + Replace(from, "'", "''") + "'").Tables(0).Rows(0)
        msg.MailServerUserName = dr("username")
        msg.MailServerPassWord = dr("pwd")
        msg.Subject = title
        msg.Body = content
        msg.Priority = 1
        If file.Length > 0 Then msg.AddAttachment(file)
        msg.Send(dr("mailserver"))
        dr = Nothing
        msg.Close()
        SendMail = True
    End Function
End Class

Namespace PublicInfo

    Public Class UserInfo
        Public Shared UserCode As String
        Public Shared UserName As String
        Public Shared UserDT As DataTable
    End Class
    Public Class ConfigInfo
        Public Shared UseDate As String
        Public Shared UseDot As String
    End Class
End Namespace

Public Class PublicClass
    Dim DepartDT As New TalvaRix.DepartInfoDB
    Dim DutyDT As New TalvaRix.DutyInfoDB
    Dim MotoDT As New TalvaRix.MotoTypeDB
    Dim CityDT As New TalvaRix.CityInfoDB
    ''' <summary>
    ''' Binds a lookup's data source by the control's Name; any other name leaves it unchanged.
    ''' </summary>
    Public Sub SelectBind(ByVal ControlName As DevExpress.XtraEditors.LookUpEdit)

        If ControlName.Name = "s_depart" Then
            ControlName.Properties.DataSource = DepartDT.Info("id,code,depart", "", "order by id")
        End If

        If ControlName.Name = "s_duty" Then
            ControlName.Properties.DataSource = DutyDT.Info("id,duty", "", "order by id")
        End If

        If ControlName.Name = "s_mototype" Then
            ControlName.Properties.DataSource = MotoDT.Info("id,code,motoname,mnemonic", "", "order by id")
        End If

    End Sub
    Public Sub CitySelectBind(ByVal ControlName As DevExpress.XtraEditors.LookUpEdit, ByVal CityType As String)
        ControlName.Properties.DataSource = CityDT.Info("id,code,cityname,mnemonic", " and type=" + CityType, "order by id")
    End Sub
    ''' <summary>
    ''' Returns True, after a message, when another non-deleted row of TableName already has this
    ''' mnemonic; id excludes the record being edited and is inserted unquoted.
    ''' </summary>
    Public Function CodeExist(ByVal TableName As String, ByVal id As String, ByVal mnemonic As String) As Boolean
        Dim BaseDT As New DataTable
        Dim db As New DBOP.DBOP
        Dim _sql As String


        _sql = "select * from " + TableName + " where isdel=0 and mnemonic='" + Replace(mnemonic, "'", "''") + "' and id<>" + id
        BaseDT = db.search(_sql).Tables(0)
        If BaseDT.Rows.Count > 0 Then
            MsgBox("助记符已存在，无法保存！", MsgBoxStyle.SystemModal + MsgBoxStyle.OKOnly, "提示")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Blanks every direct child except labels; controls nested inside other containers are not
    ''' reached, unlike FormCss.ClearControl1.
    ''' </summary>
    Public Sub PanelClear(ByVal PanelName As DevExpress.XtraEditors.GroupControl)
        For Each menu As System.Windows.Forms.Control In PanelName.Controls
            If Not (TypeOf menu Is Label) Then
                menu.Text = ""
            End If
        Next
    End Sub


    Public Function GroupClear(ByVal GroupName As DevExpress.XtraEditors.GroupControl)

        Dim c As System.Windows.Forms.Control


        For Each c In GroupName.Controls

            If Not (TypeOf c Is Label) Then
                c.Text = ""
            End If
        Next

    End Function
    ''' <summary>
    ''' On Yes, resets every editor under w through FormCss.ClearControl1 before returning True.
    ''' </summary>
    Public Function SaveSuccess(ByVal w As System.Windows.Forms.Control) As Boolean
        If MsgBox("保存成功，是否继续使用窗口？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            FormCss.ClearControl1(w)
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function SaveSuccess1() As Boolean
        If MsgBox("保存成功，是否继续使用窗口？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function EditSuccess() As Boolean
        MsgBox("修改成功！", MsgBoxStyle.SystemModal + MsgBoxStyle.OKOnly, "提示")
        Return Nothing
    End Function

    Public Shared Function DeleteYesNo() As Boolean
        If MsgBox("是否确定删除！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function DeleteSuccess() As Boolean
        MsgBox("删除成功！", MsgBoxStyle.SystemModal + MsgBoxStyle.OKOnly, "提示")
        Return Nothing
    End Function


    ''' <summary>
    ''' Focuses and solely selects the first DataTable row whose Type column starts with Value,
    ''' ignoring case, using the table row index as the grid row handle; "ab" matches "ABC".
    ''' </summary>
    Public Shared Function SelectOP(ByVal GRID As DevExpress.XtraGrid.GridControl, ByVal GV As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Type As String, ByVal Value As String) As Boolean
        Dim dt As DataTable
        Dim i As Integer
        Try
            dt = New DataTable
            dt = GRID.DataSource
            i = 0
            For i = 0 To dt.Rows.Count - 1
                If UCase(Value) = UCase(Mid(dt.Rows(i)(Type), 1, Value.Length)) Then
                    GV.FocusedRowHandle = i
                    GV.ClearSelection()
                    GV.SelectRow(GV.FocusedRowHandle)
                    SelectOP = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

End Class

Public Class GetRight

    ''' <summary>
    ''' Converts the named column of the first UserDT row to Integer; UserDT must be filled first.
    ''' </summary>
    Public Shared Function GetUserRight(ByVal RightName As String) As Integer
        Return PublicInfo.UserInfo.UserDT.Rows(0)(RightName)
    End Function

End Class

Public Class FileSrc


    ''' <summary>
    ''' The trimmed text of FileSrc.ini in the startup folder is the base folder, falling back to
    ''' Documents under the startup path; "C:\Docs" with "A1" gives "C:\Docs\A1".
    ''' </summary>
    Public Function getDocumentsSrc(ByVal OrderNo As String) As String

        Dim objWriter1 As New System.IO.StreamReader(Application.StartupPath + "\FileSrc.ini")
        Dim Document As String = objWriter1.ReadToEnd().Trim()
        objWriter1.Close()
        If Document = "" Then
            Document = Application.StartupPath + "\Documents\" + OrderNo
        Else
            Document = System.IO.Path.Combine(Document, OrderNo)
        End If
        Return Document
    End Function

    Public Function openDocuments(ByVal OrderNo As String) As System.Windows.Forms.OpenFileDialog

        Dim openFileDialog As New System.Windows.Forms.OpenFileDialog()
        openFileDialog.InitialDirectory = getDocumentsSrc(OrderNo)
        openFileDialog.ShowDialog()


        Return openFileDialog

    End Function

    Public Function setDocuments(ByVal OrderNo As String)
        System.IO.Directory.CreateDirectory(getDocumentsSrc(OrderNo))
    End Function

End Class
