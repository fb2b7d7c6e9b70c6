' 上传库的数据访问部件 (中心服务器的代用): UpDB.ini 第一行所指目录 (空则程序目录) 里的 LogisticsUp.mdb。
Namespace DBOPUP
    Public Class DBOPUP
        Inherits Global.DBOP.DBOP

        Public Sub New()
            MyBase.New("UpDB.ini", "LogisticsUp.mdb")
        End Sub
    End Class
End Namespace
