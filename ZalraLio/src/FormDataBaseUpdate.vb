' Upgrades an existing order database in one click: after the typed password matches a fixed
' string, it adds two text columns to the order table, blanks them on existing rows, and creates a
' view exposing order columns under display captions, including the new ones. All statements run
' in order over one connection from DBOP, and any failure restores the cursor and shows the error
' text.
Imports JetOleDb


Public Class FormDataBaseUpdate
   Inherits IxteTo.FormCss


#Region " Windows 窗体设计器生成的代码 "

   Public Sub New()
      MyBase.New()

      '该调用是 Windows 窗体设计器所必需的。
      InitializeComponent()
   End Sub

#End Region

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Try
         ' The check comes before any schema change, so a wrong password leaves the database
         ' untouched.
         If Me.t_pwd.Text <> "r5yu&3d" Then
            MsgBox("验证密码输入错误！", 0)
            Exit Sub
         End If
         Me.Cursor = Cursors.WaitCursor

         '''''''''''增加代理客户编号
         Dim OleCn As OleDbConnection = New OleDbConnection
         Dim OleDb As New DBOP.DBOP
         ' The commands below run on this connection without opening it, so getConn must return it
         ' already open.
         OleCn = OleDb.getConn

         ' The doubled quotes give the SQL an empty-string default. Running the upgrade again
         ' fails here, because the column already exists, so the later steps never run.
         Dim sql1 As String = "alter table orderinfo add column OtherNo text(100) DEFAULT """""
         Dim AlterCmd1 As New OleDbCommand(sql1, OleCn)
         AlterCmd1.ExecuteNonQuery()
         AlterCmd1.Dispose()

         Dim sql2 As String = "ALTER TABLE OrderInfo ADD COLUMN OtherName TEXT(255) DEFAULT """""
         Dim AlterCmd2 As New OleDbCommand(sql2, OleCn)
         AlterCmd2.ExecuteNonQuery()
         AlterCmd2.Dispose()
         ' Fills both new columns with empty strings on every existing row, so old orders hold
         ' blanks rather than whatever the ALTER left in them.
         OleDb.Update("update orderinfo set OtherNo='',OtherName=''")

         ' The view must be created after both ALTERs, because it selects OtherNo and OtherName
         ' and would fail if those columns were missing.
         Dim sql3 As String = "create view OrderInfoView1 as " & _
            "SELECT [OrderInfo].[id], [OrderInfo].[orderNo] AS 订单编号, [OrderInfo].[custNo] AS 委托单号, [OrderInfo].[transportType] AS 运输范围, [OrderInfo].[des] AS 始发地, [OrderInfo].[dep] AS 目的地, " & _
            "[OrderInfo].[mlg] AS 里程数, [OrderInfo].[takeTime] AS 取货时间, [OrderInfo].[sendTime] AS 送达时间, [OrderInfo].[cargoType] AS 货物属性, [OrderInfo].[cargoName] AS 品名, [OrderInfo].[package] AS 包装方式, " & _
            "[OrderInfo].[pcs] AS 件数, [OrderInfo].[vol] AS 体积, [OrderInfo].[wt] AS 重量, [OrderInfo].[calcVol] AS 计费体积, [OrderInfo].[calcWt] AS 计费重量, [OrderInfo].[priceType] AS 计费方式, [OrderInfo].[Price] AS 运费, " & _
            "[OrderInfo].[opType] AS 操作类型, [OrderInfo].[paytype] AS 付款方式, [OrderInfo].[sales] AS 销售人员, [OrderInfo].[agentNo], [OrderInfo].[agentName] AS 代理公司, [OrderInfo].[consignorNo], [OrderInfo].[consignorName] AS 发货客户, [OrderInfo].[consignorTel] AS 发货电话, [OrderInfo].[consignorAddr] AS 发货地址, [OrderInfo].[consignorMan] AS 发货人, [OrderInfo].[consigneeNo], " & _
            "[OrderInfo].[consigneeName] AS 收货客户, [OrderInfo].[consigneeTel] AS 收货电话, [OrderInfo].[consigneeAddr] AS 收货地址, [OrderInfo].[consigneeman] AS 收货人, [OrderInfo].[mem] AS 备注, [OrderInfo].[inptdate] AS 录单时间, [OrderInfo].[inptuser] AS 录单人, [OrderInfo].[updtdate], [OrderInfo].[updtuser], " & _
            "[OrderInfo].[motoNo] AS 车牌号, [OrderInfo].[driverName] AS 司机, [OrderInfo].[partyName], [OrderInfo].[driverTel], [OrderInfo].[motoGoTime] AS 发车时间, [OrderInfo].[SignTime] AS 签收时间, [OrderInfo].[SignName] AS 签收人, [OrderInfo].[SignMem] AS 签收描述, " & _
            "[OrderInfo].[orderState] AS 订单状态, [OrderInfo].[isdel], [OrderInfo].[needupload] AS 上传标志, [OrderInfo].[hdDate] AS 确认时间, [OrderInfo].[hdState] AS 回单确认, [OrderInfo].[hdName] AS 确认人, [OrderInfo].[hdcwDate] AS 财务确认时间, [OrderInfo].[hdcwState] AS 回单确认（财务）, " & _
            "[OrderInfo].[hdcwName] AS 确认人（财务）, [OrderInfo].[csNo], [OrderInfo].[csName] AS 直接客户,[OrderInfo].[OtherNo], [OrderInfo].[OtherName] AS 其他客户 " & _
            "FROM OrderInfo"
         Dim sql3cmd As New OleDbCommand(sql3, OleCn)
         sql3cmd.ExecuteNonQuery()
         sql3cmd.Dispose()

         Me.Cursor = Cursors.Default
         MsgBox("数据库更新成功！请退出！", 0)
         OleDb = Nothing
      Catch ex As Exception
         Me.Cursor = Cursors.Default
         ' Inside the Catch, Err holds the caught exception, so this shows the message of
         ' whichever step failed.
         MsgBox(Err.Description, 0)
      End Try
   End Sub

   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      Me.Close()
      Me.Dispose()
   End Sub
End Class
