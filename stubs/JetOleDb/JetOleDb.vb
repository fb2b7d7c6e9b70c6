' 代替 Jet OLE DB 提供程序 (System.Data.OleDb 与 Jet 在 Mono 下不能用): 同名的 OleDbConnection、
' OleDbCommand、OleDbDataAdapter, 把程序发出的 Jet SQL 翻成 SQLite 后经 Mono.Data.Sqlite 执行, 库文件仍叫 .mdb。
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace JetOleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Cn As SqliteConnection
        Public ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' 从 Jet 连接串取 Data Source, 打开同一路径的 SQLite 文件 (文件须已存在)
        Public Sub Open()
            ' Unlike the OleDb provider, which reports a missing .mdb file as an OleDbException,
            ' this stub throws FileNotFoundException; it reads only the Data Source key and
            ' ignores Provider and every other key.
            Dim m As Match = Regex.Match(ConnectionString, "data\s+source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            Dim path As String = m.Groups(1).Value.Trim().Trim(""""c)
            If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\", "/")
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("找不到数据库文件: " & path, path)
            Cn = New SqliteConnection("Data Source=" & path & ";Version=3")
            Cn.Open()
        End Sub

        Public Sub Close()
            If Not Cn Is Nothing Then
                Cn.Close()
                Cn.Dispose()
                Cn = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private Cmd As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            ' The SQLite connection is copied from conn when the command is built, so a command or
            ' adapter made before Open has no connection and fails. System.Data.OleDb keeps the
            ' connection object itself, so opening it later is enough, and its adapter's Fill
            ' opens a closed connection on its own.
            Cmd = New SqliteCommand(JetSql.ToSqlite(sql), conn.Cn)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Cmd.ExecuteNonQuery()
        End Function

        Friend ReadOnly Property Inner() As SqliteCommand
            Get
                Return Cmd
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Cmd.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private Cmd As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal conn As OleDbConnection)
            Cmd = New OleDbCommand(sql, conn)
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Dim da As New SqliteDataAdapter(Cmd.Inner)
            Fill = da.Fill(ds)
            da.Dispose()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Cmd.Dispose()
        End Sub
    End Class

    ' Jet SQL -> SQLite. 先把引号文字、#日期#、[名字] 换成占位符, 只在其余部分改写, 最后放回。
    Friend Module JetSql

        Private Const Mark As Char = ChrW(1)

        ''' <summary>
        ''' Unlike Jet, any quoted literal shaped like a date is rewritten to yyyy-MM-dd HH:mm:ss
        ''' text, so a plain text value of that shape is stored changed.
        ''' </summary>
        Public Function ToSqlite(ByVal sql As String) As String
            Dim lits As New List(Of String)
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            Do While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer
                If c = "'"c OrElse c = """"c Then
                    ' Jet 中 '...' 与 "..." 都是文字, 连写两个引号表示引号本身
                    Dim s As New StringBuilder
                    j = i + 1
                    Do While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                                s.Append(c)
                                j += 2
                                Continue Do
                            End If
                            Exit Do
                        End If
                        s.Append(sql(j))
                        j += 1
                    Loop
                    sb.Append(Keep(lits, Quote(DateOr(s.ToString()))))
                ElseIf c = "#"c Then
                    j = sql.IndexOf("#"c, i + 1)
                    If j < 0 Then j = sql.Length
                    sb.Append(Keep(lits, Quote(DateOr(sql.Substring(i + 1, j - i - 1).Trim()))))
                ElseIf c = "["c Then
                    j = sql.IndexOf("]"c, i + 1)
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(Keep(lits, sql.Substring(i, j - i + 1)))
                Else
                    sb.Append(c)
                    j = i
                End If
                i = j + 1
            Loop

            Dim t As String = IifToCase(sb.ToString())
            ' 文字旁的 + 是连接文字 (feetypeno+'/'+feetypename)
            t = Regex.Replace(t, "\+(?=\s*" & Mark & ")|(?<=" & Mark & "\d+" & Mark & "\s*)\+", "||")
            ' 加列的 text(n) 不计长度, 与 Jet 一样不分大小写比较
            If Regex.IsMatch(t, "^\s*(alter|create)\s+table\b", RegexOptions.IgnoreCase) Then
                t = Regex.Replace(t, "\btext\s*\(\s*\d+\s*\)", "TEXT COLLATE NOCASE", RegexOptions.IgnoreCase)
            End If
            Return Regex.Replace(t, Mark & "(\d+)" & Mark, Function(m As Match) lits(CInt(m.Groups(1).Value)))
        End Function

        Private Function Keep(ByVal lits As List(Of String), ByVal text As String) As String
            lits.Add(text)
            Return Mark & (lits.Count - 1).ToString() & Mark
        End Function

        Private Function Quote(ByVal s As String) As String
            Return "'" & s.Replace("'", "''") & "'"
        End Function

        ' 按区域格式写成的日期 (Now、CDate、DateEdit.Text) 统一成 yyyy-MM-dd HH:mm:ss, 没有时间即 00:00:00;
        ' 不像日期的文字原样返回
        Private Function DateOr(ByVal s As String) As String
            Dim sep As String = "-/" & Regex.Escape(CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator)
            Dim pattern As String = "^\s*(\d{4}[" & sep & "]\d{1,2}[" & sep & "]\d{1,2}|\d{1,2}[" & sep & "]\d{1,2}[" & sep & "]\d{2,4})" & _
                "(\s+(上午|下午|[AaPp][Mm])?\s*\d{1,2}:\d{1,2}(:\d{1,2}(\.\d+)?)?)?\s*([AaPp]\.?[Mm]\.?|上午|下午)?\s*$"
            If Not Regex.IsMatch(s, pattern) Then Return s
            Dim d As DateTime
            Dim t As String = s.Trim()
            If DateTime.TryParse(t, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) OrElse _
               DateTime.TryParse(t.Replace("上午", "AM").Replace("下午", "PM"), CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return s
        End Function

        ' iif(c,a[,b]) -> CASE WHEN c THEN a [ELSE b] END, 可嵌套
        Private Function IifToCase(ByVal t As String) As String
            Dim re As New Regex("\biif\s*\(", RegexOptions.IgnoreCase)
            Dim m As Match = re.Match(t)
            Do While m.Success
                Dim args As New List(Of String)
                Dim depth As Integer = 0
                Dim start As Integer = m.Index + m.Length
                Dim k As Integer
                For k = m.Index + m.Length - 1 To t.Length - 1
                    If t(k) = "("c Then
                        depth += 1
                    ElseIf t(k) = ")"c Then
                        depth -= 1
                        If depth = 0 Then Exit For
                    ElseIf t(k) = ","c AndAlso depth = 1 Then
                        args.Add(t.Substring(start, k - start))
                        start = k + 1
                    End If
                Next
                If k >= t.Length OrElse args.Count < 1 Then Exit Do
                args.Add(t.Substring(start, k - start))
                Dim r As String = " CASE WHEN " & IifToCase(args(0)) & " THEN " & IifToCase(args(1))
                If args.Count > 2 Then r = r & " ELSE " & IifToCase(args(2))
                r = r & " END "
                t = t.Substring(0, m.Index) & r & t.Substring(k + 1)
                m = re.Match(t, m.Index + r.Length)
            Loop
            Return t
        End Function

    End Module

End Namespace
