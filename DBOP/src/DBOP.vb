' 程序缺失的数据访问部件: 打开 DB.ini 第一行所指目录 (空则程序目录) 里的 LogisticsDb.mdb,
' 经 JetOleDb 代用提供程序执行 SQL。ini 每次打开连接时重读, 改写 ini 即可指向别的目录。
Public Class DBOP
    Implements IDisposable

    ''' <summary>
    ''' Only the protected constructor changes IniName and DbName; DBOPUP uses it to point at
    ''' UpDB.ini and LogisticsUp.mdb.
    ''' </summary>
    Private IniName As String = "DB.ini"
    Private DbName As String = "LogisticsDb.mdb"
    ''' <summary>
    ''' Holds the connection cached by getConn and released by close; search and Update never touch
    ''' it.
    ''' </summary>
    Private Cn As JetOleDb.OleDbConnection

    Public Sub New()
    End Sub

    Protected Sub New(ByVal ini As String, ByVal db As String)
        IniName = ini
        DbName = db
    End Sub

    '连接串: 数据库目录取程序旁 ini 文件第一行
    Private Function ConnStr() As String
        Dim strdb As String = ""
        Dim ini As String = IO.Path.Combine(Application.StartupPath, IniName)
        If IO.File.Exists(ini) Then
            Dim objReader As New IO.StreamReader(ini)
            strdb = objReader.ReadLine()
            objReader.Close()
        End If
        ' A missing ini, an empty file or a blank first line falls back to the program folder. For
        ' example, a first line "  D:\Db " gives Data Source=D:\Db\LogisticsDb.mdb after Trim.
        If strdb Is Nothing OrElse strdb.Trim() = "" Then
            strdb = Application.StartupPath
        End If
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(strdb.Trim(), DbName)
    End Function

    '返回已打开的连接, close 时关闭
    Public Function getConn() As JetOleDb.OleDbConnection
        ' The connection is opened once and reused until close. If Open throws, Cn stays Nothing
        ' and the next call tries again.
        If Cn Is Nothing Then
            Dim c As New JetOleDb.OleDbConnection(ConnStr())
            c.Open()
            Cn = c
        End If
        Return Cn
    End Function

    '查询, 出错时异常交给调用处
    Public Function search(ByVal sql As String) As DataSet
        Dim ds As New DataSet
        ' Each query opens its own connection and closes it in Finally, even when Fill throws; the
        ' exception still reaches the caller.
        Dim c As New JetOleDb.OleDbConnection(ConnStr())
        Try
            c.Open()
            Dim da As New JetOleDb.OleDbDataAdapter(sql, c)
            da.Fill(ds)
            da.Dispose()
        Finally
            c.Close()
        End Try
        Return ds
    End Function

    '执行增删改, 成功返回 True; 出错时异常交给调用处
    Public Function Update(ByVal sql As String) As Boolean
        Dim c As New JetOleDb.OleDbConnection(ConnStr())
        Try
            c.Open()
            Dim cmd As New JetOleDb.OleDbCommand(sql, c)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' The method never returns False: any failure leaves as an exception, after the
            ' connection is closed.
            Return True
        Finally
            c.Close()
        End Try
    End Function

    Public Sub close()
        ' Calling close again, or without any getConn call, does nothing.
        If Not Cn Is Nothing Then
            Cn.Close()
            Cn = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        close()
    End Sub
End Class
