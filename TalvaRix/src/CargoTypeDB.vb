Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports DBOP

''' <summary>
''' Data access for cargo types. Like every class below, each method builds one SQL string, runs it
''' on a fresh DBOP, releases that DBOP and lets database errors rise to the caller.
''' </summary>
Public Class CargoTypeDB

       Public Sub New()
       End Sub

       Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP

           Dim infomTable As DataTable

           Dim selcmd As String

           ' Only live rows (isdel=0) are read; selectstr must be empty or start with " and ". For
           ' example, ("*", " and cargotype like '%box%'", " order by id") gives "select * from
           ' CargoType where isdel=0  and cargotype like '%box%'  order by id".
           selcmd = "select " & viewstr & " from  CargoType where isdel=0 " & selectstr & " " & orderstr

           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           ' search already closed its own connection and getConn is never called, so close and
           ' Dispose have nothing to release. If search throws, they are skipped and nothing is
           ' left open.
           dbsearch.close()
           dbsearch.Dispose()

           Return infomTable
       End Function

       Public Sub Insert(ByVal cargotype As String)

           Dim dbsearch As DBOP.DBOP
           Dim sqlinsertstr As String
           ' Only the name column is written; no inptuser is recorded, unlike the other Insert
           ' methods in this file.
           sqlinsertstr = "insert into CargoType (cargotype) values ('" & cargotype & "')"
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlinsertstr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub

       Public Sub Update(ByVal cargotype As String, ByVal selectstr As String)

           Dim dbsearch As DBOP.DBOP
           Dim sqlupdatestr As String
           ' selectstr is the full condition after where, e.g. "id=3". An empty selectstr leaves
           ' "where " with nothing after it, so the statement fails inside DBOP.Update.
           sqlupdatestr = "update CargoType set cargotype='" & cargotype & "' where " & selectstr
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlupdatestr)
           dbsearch.close()
           dbsearch.Dispose()

       End Sub




   End Class


   ''' <summary>
   ''' Follows the same pattern for the AgentInfo table.
   ''' </summary>
   Public Class AgentInfoDB

       Public Sub New()
       End Sub

       Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP

           Dim infomTable As DataTable

           Dim selcmd As String

           ' For example, ("code,company", " and code like 'A%'", " order by code") returns the
           ' code and company of live agents whose code starts with A.
           selcmd = "select " & viewstr & " from  AgentInfo where isdel=0 " & selectstr & " " & orderstr

           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()

           Return infomTable
       End Function

       Public Sub Insert(ByVal code As String, ByVal company As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal inptuser As String)
           Dim dbsearch As DBOP.DBOP
           Dim sqlinsertstr As String
           ' Every value has its single quotes doubled, so a company typed as A'B is stored as
           ' A'B.
           sqlinsertstr = "insert into AgentInfo (code ,company ,addr ,man ,tel ,fax ,email,mem,inptuser) " & _
                           "values ('" & Replace(code, "'", "''") & "','" & Replace(company, "'", "''") & "','" & Replace(addr, "'", "''") & "','" & Replace(man, "'", "''") & "','" & Replace(tel, "'", "''") & "','" & _
                           Replace(fax, "'", "''") & "','" & Replace(email, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlinsertstr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub

       Public Sub Update(ByVal code As String, ByVal company As String, ByVal addr As String, ByVal man As String, ByVal tel As String, ByVal fax As String, ByVal email As String, ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
           Dim dbsearch As DBOP.DBOP
           Dim sqlupdatestr As String
           ' Rewrites every column from the arguments and stamps updtuser and updtdate from Now.
           ' selectstr follows where directly, with no leading and.
           sqlupdatestr = "update AgentInfo set code ='" & code & "',company ='" & company & "',addr ='" & addr & "',man ='" & man & "',tel ='" & tel & "',fax ='" & fax & "',email ='" & email & "',mem ='" & mem & _
           "',updtuser ='" & updtuser & _
                           "',updtdate ='" & Now & "' where " & selectstr

           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlupdatestr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub


   End Class
   ''' <summary>
   ''' Price rules: Info reads AutoPrice_Info, while Insert and Update write AutoPriceInfo.
   ''' </summary>
   Public Class AutoPriceDB

       Public Sub New()
       End Sub

       Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP

           Dim infomTable As DataTable

           Dim selcmd As String

           ' Soft-deleted prices (isdel=1) are never returned.
           selcmd = "select " & viewstr & " from AutoPrice_Info where isdel=0 " & selectstr & " " & orderstr

           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()

           Return infomTable
       End Function

       Public Function Insert(ByVal code As String, ByVal pricename As String, ByVal transporttype As String, _
           ByVal des As String, ByVal dep As String, ByVal mlg As String, ByVal pricetype As String, _
           ByVal mototype As String, ByVal minValue As String, ByVal maxValue As String, ByVal price As String, ByVal mnemonic As String, _
           ByVal mem As String, ByVal inptuser As String) As String

           Dim dbsearch As DBOP.DBOP
           Dim sqlstr As String
           ' All fourteen values, numbers included, are written as quoted text.
           sqlstr = "insert into AutoPriceInfo (code ,pricename ,transporttype ,des ,dep ,mlg ,pricetype ,mototype ,minValue ,maxValue ,price ,mnemonic ,mem ,inptuser) " & _
               "values ('" & code & "','" & pricename & "','" & transporttype & "','" & des & "','" & dep & "','" & mlg & "','" & pricetype & "','" & mototype & "','" & _
               minValue & "','" & maxValue & "','" & price & "','" & mnemonic & "','" & mem & "','" & inptuser & "')"
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlstr)
           dbsearch.close()
           dbsearch.Dispose()

       End Function

       Public Sub Update(ByVal code As String, ByVal pricename As String, ByVal transporttype As String, _
           ByVal des As String, ByVal dep As String, ByVal mlg As String, ByVal pricetype As String, _
           ByVal mototype As String, ByVal minValue As String, ByVal maxValue As String, ByVal price As String, ByVal mnemonic As String, _
           ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)

           Dim dbsearch As DBOP.DBOP
           Dim sqlstr As String
           ' Unlike in Insert, mlg, minValue, maxValue and price go in unquoted, so each must be
           ' numeric text with "." as the decimal point, e.g. "12.5". An empty value leaves "mlg
           ' =," and the statement fails.
           sqlstr = "update AutoPriceInfo set code ='" & code & "',pricename ='" & pricename & "',transporttype ='" & transporttype & "',des ='" & des & "',dep ='" & dep & "',mlg =" & mlg & _
           ",pricetype ='" & pricetype & "',mototype ='" & mototype & "',minValue =" & minValue & ",maxValue =" & maxValue & _
           ",price =" & price & ",mnemonic ='" & mnemonic & "',mem ='" & mem & _
               "',updtdate ='" & Now & "',updtuser='" & updtuser & _
                          "' where " & selectstr
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlstr)
           dbsearch.close()
           dbsearch.Dispose()

       End Sub


   End Class
   ''' <summary>
   ''' Tracking entries for a plan, stored in PlanTrackInfo.
   ''' </summary>
   Public Class PlanTrackDB

       Public Sub New()
       End Sub

       Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP

           Dim infomTable As DataTable

           Dim selcmd As String

           selcmd = "select " & viewstr & " from  PlanTrackInfo where isdel=0 " & selectstr & " " & orderstr

           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()

           Return infomTable
       End Function

       Public Sub Insert(ByVal planno As String, ByVal state As String, ByVal info As String, ByVal TrackTime As String, _
           ByVal mem As String, ByVal inptuser As String)
           Dim dbsearch As DBOP.DBOP
           Dim sqlinsertstr As String
           ' TrackTime is stored as quoted text like the other five values, and each has its
           ' quotes doubled.
           sqlinsertstr = "insert into PlanTrackInfo (planno ,state ,info ,TrackTime ,mem,inptuser) " & _
                           "values ('" & Replace(planno, "'", "''") & "','" & Replace(state, "'", "''") & "','" & Replace(info, "'", "''") & "', '" & Replace(TrackTime, "'", "''") & "','" & Replace(mem, "'", "''") & "','" & Replace(inptuser, "'", "''") & "')"
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlinsertstr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub

       Public Sub Update(ByVal planno As String, ByVal state As String, ByVal info As String, ByVal TrackTime As String, _
          ByVal mem As String, ByVal updtuser As String, ByVal selectstr As String)
           Dim dbsearch As DBOP.DBOP
           Dim sqlupdatestr As String
           ' Unlike the other Update methods in this file, this one sets updtuser but records no
           ' update time.
           sqlupdatestr = "update PlanTrackInfo set planno='" & planno & "',state='" & state & "',info='" & info & "',TrackTime='" & TrackTime & _
           "', updtuser='" & updtuser & _
                           "',mem='" & mem & "' where " & selectstr

           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlupdatestr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub


   End Class


   ''' <summary>
   ''' Reads and writes Attemper rows and offers two cargo searches.
   ''' </summary>
   Public Class AttmeperDA
       Public Sub New()
       End Sub

       Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP
           Dim infomTable As DataTable
           Dim selcmd As String
           ' Rows flagged isdel=1 are left out, as in the other Info methods.
           selcmd = "select " & viewstr & " from  Attemper where isdel=0 " & selectstr & " " & orderstr
           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()
           Return infomTable
       End Function

       Public Function SearchCargo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP
           Dim infomTable As DataTable
           Dim selcmd As String
           ' 1>0 is always true, so selectstr can keep its leading " and ". Unlike the other
           ' reads, no isdel filter is applied to Attsearch.
           selcmd = "select " & viewstr & " from  Attsearch where 1>0 " & " " & selectstr & " " & orderstr
           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()
           Return infomTable
       End Function

       Public Function SearchCargo2(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
           Dim dbsearch As DBOP.DBOP
           Dim infomTable As DataTable
           Dim selcmd As String
           ' Builds the same query as CargoInfoDB.InfoView apart from spacing, so the same
           ' selectstr and orderstr rules hold.
           selcmd = "select " & viewstr & " from  OrderCargoView where isdel=0 " & " " & selectstr & " " & orderstr
           dbsearch = New DBOP.DBOP()
           infomTable = dbsearch.search(selcmd).Tables(0)
           dbsearch.close()
           dbsearch.Dispose()
           Return infomTable
       End Function

       Public Function Insert(ByVal PlanNo As String, ByVal MotorNO As String, ByVal Driver As String, ByVal Retinue As String, ByVal loadWt As String, ByVal loadVol As String, _
           ByVal Des As String, ByVal Dep As String, ByVal PlanTime As String, ByVal inptMan As String) As Object
           Dim dbsearch As DBOP.DBOP
           Dim sqlstr As String
           ' All ten values are quoted text with quotes doubled, PlanTime included; no time is
           ' stamped here.
           sqlstr = "insert into Attemper (PlanNo ,MotorNO ,Driver ,Retinue ,loadWt ,loadVol ,des,dep,PlanTime ,inptMan) " & _
               "values ('" & Replace(PlanNo, "'", "''") & "','" & Replace(MotorNO, "'", "''") & "','" & Replace(Driver, "'", "''") & "','" & Replace(Retinue, "'", "''") & "','" & Replace(loadWt, "'", "''") & _
               "','" & Replace(loadVol, "'", "''") & "','" & Replace(Des, "'", "''") & "','" & Replace(Dep, "'", "''") & "','" & Replace(PlanTime, "'", "''") & "','" & Replace(inptMan, "'", "''") & "')"
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlstr)
           dbsearch.close()
           dbsearch.Dispose()
       End Function

       Public Sub Update(ByVal PlanNo As String, ByVal MotorNO As String, ByVal Driver As String, ByVal Retinue As String, ByVal loadWt As String, ByVal loadVol As String, _
          ByVal Des As String, ByVal Dep As String, ByVal PlanTime As String, ByVal editMan As String, ByVal selectstr As String)

           Dim dbsearch As DBOP.DBOP
           Dim sqlstr As String
           ' loadWt and loadVol are written unquoted, so they must be numeric text. editMan and
           ' editTime take the place of the updtuser and updtdate columns used elsewhere.
           sqlstr = "update Attemper set PlanNo ='" & PlanNo & "',MotorNO ='" & MotorNO & "',Driver ='" & Driver & _
           "',Retinue ='" & Retinue & "',loadWt =" & loadWt & _
                     ",loadvol =" & loadVol & ",des='" & Des & _
                  "',dep='" & Dep & "', PlanTime ='" & PlanTime & _
               "',editMan ='" & editMan & "',editTime ='" & Now & "'" & "  where " & selectstr
           dbsearch = New DBOP.DBOP()
           dbsearch.Update(sqlstr)
           dbsearch.close()
           dbsearch.Dispose()
       End Sub


   End Class
