-- LogisticsDb schema (SQLite). Built into LogisticsDb.mdb and LogisticsUp.mdb by: sqlite3 X.mdb < LogisticsDb.sql
-- Text: COLLATE NOCASE DEFAULT '' (Jet compared text without case, the code throws on NULL).
-- Numbers: DOUBLE (Mono.Data.Sqlite reads REAL as Single, DOUBLE as Double). Flags/rights: INTEGER DEFAULT 0.
-- Dates: DATETIME holding 'yyyy-MM-dd HH:mm:ss', NULL when unset (the code tests IsDBNull).
-- Mono.Data.Sqlite throws on reading any other text from a DATETIME column, so a CHECK rejects
-- it at write time, as Jet rejected a non-date.

CREATE TABLE OrderInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, orderNo TEXT COLLATE NOCASE DEFAULT '',
  custNo TEXT COLLATE NOCASE DEFAULT '', transportType TEXT COLLATE NOCASE DEFAULT '',
  des TEXT COLLATE NOCASE DEFAULT '', dep TEXT COLLATE NOCASE DEFAULT '', mlg DOUBLE DEFAULT 0,
  takeTime DATETIME CHECK (datetime(takeTime) IS takeTime),
  sendTime DATETIME CHECK (datetime(sendTime) IS sendTime), cargoType TEXT COLLATE NOCASE DEFAULT '',
  cargoName TEXT COLLATE NOCASE DEFAULT '', package TEXT COLLATE NOCASE DEFAULT '', pcs INTEGER DEFAULT 0,
  vol DOUBLE DEFAULT 0, wt DOUBLE DEFAULT 0, calcVol DOUBLE DEFAULT 0, calcWt DOUBLE DEFAULT 0,
  priceType TEXT COLLATE NOCASE DEFAULT '', Price DOUBLE DEFAULT 0, opType TEXT COLLATE NOCASE DEFAULT '',
  paytype TEXT COLLATE NOCASE DEFAULT '', sales TEXT COLLATE NOCASE DEFAULT '',
  agentNo TEXT COLLATE NOCASE DEFAULT '', agentName TEXT COLLATE NOCASE DEFAULT '',
  consignorNo TEXT COLLATE NOCASE DEFAULT '', consignorName TEXT COLLATE NOCASE DEFAULT '',
  consignorTel TEXT COLLATE NOCASE DEFAULT '', consignorAddr TEXT COLLATE NOCASE DEFAULT '',
  consignorMan TEXT COLLATE NOCASE DEFAULT '', consigneeNo TEXT COLLATE NOCASE DEFAULT '',
  consigneeName TEXT COLLATE NOCASE DEFAULT '', consigneeTel TEXT COLLATE NOCASE DEFAULT '',
  consigneeAddr TEXT COLLATE NOCASE DEFAULT '', consigneeman TEXT COLLATE NOCASE DEFAULT '',
  mem TEXT COLLATE NOCASE DEFAULT '',
  inptdate DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inptdate) IS inptdate),
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', motoNo TEXT COLLATE NOCASE DEFAULT '',
  driverName TEXT COLLATE NOCASE DEFAULT '', partyName TEXT COLLATE NOCASE DEFAULT '',
  driverTel TEXT COLLATE NOCASE DEFAULT '', motoGoTime DATETIME CHECK (datetime(motoGoTime) IS motoGoTime),
  SignTime DATETIME CHECK (datetime(SignTime) IS SignTime), SignName TEXT COLLATE NOCASE DEFAULT '',
  SignMem TEXT COLLATE NOCASE DEFAULT '', orderState INTEGER DEFAULT 0, isdel INTEGER DEFAULT 0,
  needupload INTEGER DEFAULT 0, hdDate DATETIME CHECK (datetime(hdDate) IS hdDate),
  hdState INTEGER DEFAULT 0, hdName TEXT COLLATE NOCASE DEFAULT '',
  hdcwDate DATETIME CHECK (datetime(hdcwDate) IS hdcwDate), hdcwState INTEGER DEFAULT 0,
  hdcwName TEXT COLLATE NOCASE DEFAULT '', csNo TEXT COLLATE NOCASE DEFAULT '',
  csName TEXT COLLATE NOCASE DEFAULT '', OtherNo TEXT COLLATE NOCASE DEFAULT '',
  OtherName TEXT COLLATE NOCASE DEFAULT '');

CREATE TABLE OrderCargo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, orderno TEXT COLLATE NOCASE DEFAULT '',
  cargoname TEXT COLLATE NOCASE DEFAULT '', package TEXT COLLATE NOCASE DEFAULT '', pcs INTEGER DEFAULT 0,
  length DOUBLE DEFAULT 0, width DOUBLE DEFAULT 0, height DOUBLE DEFAULT 0, wt DOUBLE DEFAULT 0,
  vol DOUBLE DEFAULT 0, mem TEXT COLLATE NOCASE DEFAULT '', inptuser TEXT COLLATE NOCASE DEFAULT '',
  inptdate DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inptdate) IS inptdate),
  updtdate DATETIME CHECK (datetime(updtdate) IS updtdate), updtuser TEXT COLLATE NOCASE DEFAULT '',
  planno TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE OrderTrace (
  id INTEGER PRIMARY KEY AUTOINCREMENT, orderno TEXT COLLATE NOCASE DEFAULT '',
  tracestate TEXT COLLATE NOCASE DEFAULT '', tracedes TEXT COLLATE NOCASE DEFAULT '',
  tracedate DATETIME CHECK (datetime(tracedate) IS tracedate), mem TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '',
  inptdate DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inptdate) IS inptdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  isdel INTEGER DEFAULT 0);

CREATE TABLE CsList (
  id INTEGER PRIMARY KEY AUTOINCREMENT, orderno TEXT COLLATE NOCASE DEFAULT '',
  clientno TEXT COLLATE NOCASE DEFAULT '', clientname TEXT COLLATE NOCASE DEFAULT '',
  cstime DATETIME CHECK (datetime(cstime) IS cstime), cscontent TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '',
  inptdate DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inptdate) IS inptdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  isdel INTEGER DEFAULT 0);

-- Column spelling as the grid designers bind it (FieldName is case-sensitive).
CREATE TABLE Attemper (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, PlanNO TEXT COLLATE NOCASE DEFAULT '',
  MotorNO TEXT COLLATE NOCASE DEFAULT '', Driver TEXT COLLATE NOCASE DEFAULT '',
  Retinue TEXT COLLATE NOCASE DEFAULT '', loadWt DOUBLE DEFAULT 0, loadVol DOUBLE DEFAULT 0,
  Des TEXT COLLATE NOCASE DEFAULT '', Dep TEXT COLLATE NOCASE DEFAULT '',
  PlanTime DATETIME CHECK (datetime(PlanTime) IS PlanTime), inptMan TEXT COLLATE NOCASE DEFAULT '',
  inptTime DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inptTime) IS inptTime),
  editMan TEXT COLLATE NOCASE DEFAULT '', editTime DATETIME CHECK (datetime(editTime) IS editTime),
  StartTime DATETIME CHECK (datetime(StartTime) IS StartTime),
  FinishTime DATETIME CHECK (datetime(FinishTime) IS FinishTime), State INTEGER DEFAULT 0,
  mlg DOUBLE DEFAULT 0, oil DOUBLE DEFAULT 0, isdel INTEGER DEFAULT 0);

CREATE TABLE PlanTrackInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, planno TEXT COLLATE NOCASE DEFAULT '',
  state TEXT COLLATE NOCASE DEFAULT '', info TEXT COLLATE NOCASE DEFAULT '',
  TrackTime DATETIME CHECK (datetime(TrackTime) IS TrackTime), mem TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtuser TEXT COLLATE NOCASE DEFAULT '',
  updttime DATETIME CHECK (datetime(updttime) IS updttime), isdel INTEGER DEFAULT 0);

CREATE TABLE AutoPriceInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  priceName TEXT COLLATE NOCASE DEFAULT '', transportType TEXT COLLATE NOCASE DEFAULT '',
  des TEXT COLLATE NOCASE DEFAULT '', dep TEXT COLLATE NOCASE DEFAULT '', mlg DOUBLE DEFAULT 0,
  PriceType TEXT COLLATE NOCASE DEFAULT '', motoType TEXT COLLATE NOCASE DEFAULT '',
  minValue DOUBLE DEFAULT 0, maxValue DOUBLE DEFAULT 0, price DOUBLE DEFAULT 0,
  mnemonic TEXT COLLATE NOCASE DEFAULT '', mem TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

-- type: 0 国内货运, 1 国际货运
CREATE TABLE CityInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  cityName TEXT COLLATE NOCASE DEFAULT '', type INTEGER DEFAULT 0, mnemonic TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE ClientInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  company TEXT COLLATE NOCASE DEFAULT '', type TEXT COLLATE NOCASE DEFAULT '',
  addr TEXT COLLATE NOCASE DEFAULT '', man TEXT COLLATE NOCASE DEFAULT '',
  tel TEXT COLLATE NOCASE DEFAULT '', fax TEXT COLLATE NOCASE DEFAULT '',
  email TEXT COLLATE NOCASE DEFAULT '', mem TEXT COLLATE NOCASE DEFAULT '',
  mnemonic TEXT COLLATE NOCASE DEFAULT '', inptuser TEXT COLLATE NOCASE DEFAULT '',
  updtuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  isdel INTEGER DEFAULT 0);

-- GetCode: codeid=codeid+1, then returns codehead & codeid. codetype is asked in mixed case.
CREATE TABLE CodeAdm (
  id INTEGER PRIMARY KEY AUTOINCREMENT, codetype TEXT COLLATE NOCASE NOT NULL UNIQUE,
  codehead TEXT COLLATE NOCASE DEFAULT '', codeid INTEGER DEFAULT 0);

-- Read by position in FormLogin: 1 = usedate, 2 = usedot. Ships empty.
CREATE TABLE dbconfig (
  id INTEGER PRIMARY KEY AUTOINCREMENT, usedate DATETIME CHECK (datetime(usedate) IS usedate),
  usedot INTEGER DEFAULT 0);

CREATE TABLE DepartInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  depart TEXT COLLATE NOCASE DEFAULT '', man TEXT COLLATE NOCASE DEFAULT '',
  mem TEXT COLLATE NOCASE DEFAULT '', inptuser TEXT COLLATE NOCASE DEFAULT '',
  updtdate DATETIME CHECK (datetime(updtdate) IS updtdate), updtuser TEXT COLLATE NOCASE DEFAULT '',
  isdel INTEGER DEFAULT 0);

CREATE TABLE DutyInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, duty TEXT COLLATE NOCASE DEFAULT '',
  mem TEXT COLLATE NOCASE DEFAULT '', inptuser TEXT COLLATE NOCASE DEFAULT '',
  updtuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  isdel INTEGER DEFAULT 0);

CREATE TABLE feeType (
  id INTEGER PRIMARY KEY AUTOINCREMENT, feeTypeNo TEXT COLLATE NOCASE DEFAULT '',
  feeTypeName TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

-- Read by position in FormMailInfo: 1 email, 2 username, 3 pwd, 4 mailserver.
CREATE TABLE mailset (
  id INTEGER PRIMARY KEY AUTOINCREMENT, email TEXT COLLATE NOCASE DEFAULT '',
  username TEXT COLLATE NOCASE DEFAULT '', pwd TEXT COLLATE NOCASE DEFAULT '',
  mailserver TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

-- type: 1 domestic, 2 国际运输. The insert does not set it, hence DEFAULT 1.
CREATE TABLE MlgInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, start TEXT COLLATE NOCASE DEFAULT '',
  arrive TEXT COLLATE NOCASE DEFAULT '', mlg DOUBLE DEFAULT 0, type INTEGER DEFAULT 1,
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE MotoInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, motoName TEXT COLLATE NOCASE DEFAULT '',
  motoNo TEXT COLLATE NOCASE DEFAULT '', motoType TEXT COLLATE NOCASE DEFAULT '',
  driver TEXT COLLATE NOCASE DEFAULT '', loadVol DOUBLE DEFAULT 0, loadWt DOUBLE DEFAULT 0,
  mem TEXT COLLATE NOCASE DEFAULT '', inptuser TEXT COLLATE NOCASE DEFAULT '',
  updtdate DATETIME CHECK (datetime(updtdate) IS updtdate), updtuser TEXT COLLATE NOCASE DEFAULT '',
  isdel INTEGER DEFAULT 0);

CREATE TABLE MotoType (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  motoName TEXT COLLATE NOCASE DEFAULT '', loadwt DOUBLE DEFAULT 0, loadvol DOUBLE DEFAULT 0,
  mnemonic TEXT COLLATE NOCASE DEFAULT '', mem TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE OpType (
  id INTEGER PRIMARY KEY AUTOINCREMENT, opType TEXT COLLATE NOCASE DEFAULT '',
  mem TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE CargoType (
  id INTEGER PRIMARY KEY AUTOINCREMENT, cargoType TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

CREATE TABLE PackageInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, package TEXT COLLATE NOCASE DEFAULT '', length DOUBLE DEFAULT 1,
  width DOUBLE DEFAULT 1, height DOUBLE DEFAULT 1, vol DOUBLE DEFAULT 0, mem TEXT COLLATE NOCASE DEFAULT '',
  inptuser TEXT COLLATE NOCASE DEFAULT '', updtdate DATETIME CHECK (datetime(updtdate) IS updtdate),
  updtuser TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

-- login: 0 may log in, 1 may not. psw: the insert writes none, so new users get '123'.
-- One INTEGER column per right (GetRight.GetUserRight), 1 = allowed, except FeeSearch = 1 restricts.
CREATE TABLE UserInfo (
  id INTEGER PRIMARY KEY AUTOINCREMENT, code TEXT COLLATE NOCASE DEFAULT '',
  cname TEXT COLLATE NOCASE DEFAULT '', duty TEXT COLLATE NOCASE DEFAULT '',
  depart TEXT COLLATE NOCASE DEFAULT '', departCode TEXT COLLATE NOCASE DEFAULT '', login INTEGER DEFAULT 0,
  email TEXT COLLATE NOCASE DEFAULT '', tel TEXT COLLATE NOCASE DEFAULT '',
  mobile TEXT COLLATE NOCASE DEFAULT '', mem TEXT COLLATE NOCASE DEFAULT '',
  psw TEXT COLLATE NOCASE DEFAULT '123', inptuser TEXT COLLATE NOCASE DEFAULT '',
  updtdate DATETIME CHECK (datetime(updtdate) IS updtdate), updtuser TEXT COLLATE NOCASE DEFAULT '',
  isdel INTEGER DEFAULT 0, AddAutoPrice INTEGER DEFAULT 0, EditAutoPrice INTEGER DEFAULT 0,
  DelAutoPrice INTEGER DEFAULT 0, Addorder INTEGER DEFAULT 0, editorder INTEGER DEFAULT 0,
  delorder INTEGER DEFAULT 0, ordergo INTEGER DEFAULT 0, ordersign INTEGER DEFAULT 0,
  ordertrace INTEGER DEFAULT 0, AddHD INTEGER DEFAULT 0, AddHDCW INTEGER DEFAULT 0,
  OrderDocuments INTEGER DEFAULT 0, OrderExcel INTEGER DEFAULT 0, OrderSend INTEGER DEFAULT 0,
  OrderCargoAdm INTEGER DEFAULT 0, OrderFeeAdm INTEGER DEFAULT 0, OrderTraceAdm INTEGER DEFAULT 0,
  OrderCsAdm INTEGER DEFAULT 0, DeleteHD INTEGER DEFAULT 0, DeleteHDCW INTEGER DEFAULT 0,
  orderinto INTEGER DEFAULT 0, AttemperStart INTEGER DEFAULT 0, AttemperFinish INTEGER DEFAULT 0,
  AttemperTrace INTEGER DEFAULT 0, AttemperDel INTEGER DEFAULT 0, EditOrderTrace INTEGER DEFAULT 0,
  DelOrderTrace INTEGER DEFAULT 0, DelAttemperTrace INTEGER DEFAULT 0, FeeSearch INTEGER DEFAULT 0,
  EditAcc INTEGER DEFAULT 0, CreateAcc INTEGER DEFAULT 0, CheckAcc INTEGER DEFAULT 0,
  OverAcc INTEGER DEFAULT 0, SplitAcc INTEGER DEFAULT 0, FPAcc INTEGER DEFAULT 0, PZAcc INTEGER DEFAULT 0,
  SignAcc INTEGER DEFAULT 0, AddClientAdm INTEGER DEFAULT 0, EditClientAdm INTEGER DEFAULT 0,
  DelClientAdm INTEGER DEFAULT 0, AddCsAdm INTEGER DEFAULT 0, EditCsAdm INTEGER DEFAULT 0,
  DelCsAdm INTEGER DEFAULT 0, AddClient INTEGER DEFAULT 0, EditClient INTEGER DEFAULT 0,
  DelClient INTEGER DEFAULT 0, AddCity INTEGER DEFAULT 0, EditCity INTEGER DEFAULT 0,
  DelCity INTEGER DEFAULT 0, AddMlg INTEGER DEFAULT 0, EditMlg INTEGER DEFAULT 0, DelMlg INTEGER DEFAULT 0,
  AddOpType INTEGER DEFAULT 0, EditOpType INTEGER DEFAULT 0, DelOpType INTEGER DEFAULT 0,
  AddFeeType INTEGER DEFAULT 0, EditFeeType INTEGER DEFAULT 0, DelFeeType INTEGER DEFAULT 0,
  AddMotoType INTEGER DEFAULT 0, EditMotoType INTEGER DEFAULT 0, DelMotoType INTEGER DEFAULT 0,
  AddMotoInfo INTEGER DEFAULT 0, EditMotoInfo INTEGER DEFAULT 0, DelMotoInfo INTEGER DEFAULT 0,
  AddCargoType INTEGER DEFAULT 0, EditCargoType INTEGER DEFAULT 0, DelCargoType INTEGER DEFAULT 0,
  AddPackage INTEGER DEFAULT 0, EditPackage INTEGER DEFAULT 0, DelPackage INTEGER DEFAULT 0,
  AddDepart INTEGER DEFAULT 0, EditDepart INTEGER DEFAULT 0, DelDepart INTEGER DEFAULT 0,
  AddDuty INTEGER DEFAULT 0, EditDuty INTEGER DEFAULT 0, DelDuty INTEGER DEFAULT 0,
  AddUser INTEGER DEFAULT 0, EditUser INTEGER DEFAULT 0, DelUser INTEGER DEFAULT 0,
  PowerAdm INTEGER DEFAULT 0, AddMail INTEGER DEFAULT 0, EditMail INTEGER DEFAULT 0,
  DelMail INTEGER DEFAULT 0);

-- Fee lines: debit = 应收, credit = 应付.
CREATE TABLE accounts (
  id INTEGER PRIMARY KEY AUTOINCREMENT, orderno TEXT COLLATE NOCASE DEFAULT '',
  feetypeno TEXT COLLATE NOCASE DEFAULT '', feetypename TEXT COLLATE NOCASE DEFAULT '',
  customerno TEXT COLLATE NOCASE DEFAULT '', customername TEXT COLLATE NOCASE DEFAULT '',
  debit DOUBLE DEFAULT 0, credit DOUBLE DEFAULT 0, memo1 TEXT COLLATE NOCASE DEFAULT '',
  inputperson TEXT COLLATE NOCASE DEFAULT '',
  inputdate DATETIME DEFAULT (datetime('now','localtime')) CHECK (datetime(inputdate) IS inputdate),
  accountno TEXT COLLATE NOCASE DEFAULT '', checkflag INTEGER DEFAULT 0,
  checkno TEXT COLLATE NOCASE DEFAULT '', checkperson TEXT COLLATE NOCASE DEFAULT '',
  checkdate DATETIME CHECK (datetime(checkdate) IS checkdate), overflag INTEGER DEFAULT 0,
  overno TEXT COLLATE NOCASE DEFAULT '', overperson TEXT COLLATE NOCASE DEFAULT '',
  overdate DATETIME CHECK (datetime(overdate) IS overdate), signTag INTEGER DEFAULT 0,
  signperson TEXT COLLATE NOCASE DEFAULT '', signdate DATETIME CHECK (datetime(signdate) IS signdate),
  invoiceno TEXT COLLATE NOCASE DEFAULT '', credenceno TEXT COLLATE NOCASE DEFAULT '',
  isdel INTEGER DEFAULT 0, delperson TEXT COLLATE NOCASE DEFAULT '',
  deldate DATETIME CHECK (datetime(deldate) IS deldate));

-- Single row, updated without WHERE.
CREATE TABLE oilcost (
  id INTEGER PRIMARY KEY AUTOINCREMENT, oilcost DOUBLE DEFAULT 0);

-- The rights FormUserRight lists per module (rem = an item of its list M, RCD = a UserInfo column).
CREATE TABLE rightview (
  id INTEGER PRIMARY KEY, RED TEXT COLLATE NOCASE DEFAULT '', RCD TEXT COLLATE NOCASE DEFAULT '',
  rem TEXT COLLATE NOCASE DEFAULT '', isdel INTEGER DEFAULT 0);

-- Views. Column names and order are what the code reads (several grids index columns by position).

CREATE VIEW OrderInfoView1 AS
SELECT [OrderInfo].[id], [OrderInfo].[orderNo] AS 订单编号, [OrderInfo].[custNo] AS 委托单号, [OrderInfo].[transportType] AS 运输范围, [OrderInfo].[des] AS 始发地, [OrderInfo].[dep] AS 目的地,
 [OrderInfo].[mlg] AS 里程数, [OrderInfo].[takeTime] AS 取货时间, [OrderInfo].[sendTime] AS 送达时间, [OrderInfo].[cargoType] AS 货物属性, [OrderInfo].[cargoName] AS 品名, [OrderInfo].[package] AS 包装方式,
 [OrderInfo].[pcs] AS 件数, [OrderInfo].[vol] AS 体积, [OrderInfo].[wt] AS 重量, [OrderInfo].[calcVol] AS 计费体积, [OrderInfo].[calcWt] AS 计费重量, [OrderInfo].[priceType] AS 计费方式, [OrderInfo].[Price] AS 运费,
 [OrderInfo].[opType] AS 操作类型, [OrderInfo].[paytype] AS 付款方式, [OrderInfo].[sales] AS 销售人员, [OrderInfo].[agentNo], [OrderInfo].[agentName] AS 代理公司, [OrderInfo].[consignorNo], [OrderInfo].[consignorName] AS 发货客户, [OrderInfo].[consignorTel] AS 发货电话, [OrderInfo].[consignorAddr] AS 发货地址, [OrderInfo].[consignorMan] AS 发货人, [OrderInfo].[consigneeNo],
 [OrderInfo].[consigneeName] AS 收货客户, [OrderInfo].[consigneeTel] AS 收货电话, [OrderInfo].[consigneeAddr] AS 收货地址, [OrderInfo].[consigneeman] AS 收货人, [OrderInfo].[mem] AS 备注, [OrderInfo].[inptdate] AS 录单时间, [OrderInfo].[inptuser] AS 录单人, [OrderInfo].[updtdate], [OrderInfo].[updtuser],
 [OrderInfo].[motoNo] AS 车牌号, [OrderInfo].[driverName] AS 司机, [OrderInfo].[partyName], [OrderInfo].[driverTel], [OrderInfo].[motoGoTime] AS 发车时间, [OrderInfo].[SignTime] AS 签收时间, [OrderInfo].[SignName] AS 签收人, [OrderInfo].[SignMem] AS 签收描述,
 [OrderInfo].[orderState] AS 订单状态, [OrderInfo].[isdel], [OrderInfo].[needupload] AS 上传标志, [OrderInfo].[hdDate] AS 确认时间, [OrderInfo].[hdState] AS 回单确认, [OrderInfo].[hdName] AS 确认人, [OrderInfo].[hdcwDate] AS 财务确认时间, [OrderInfo].[hdcwState] AS 回单确认（财务）,
 [OrderInfo].[hdcwName] AS 确认人（财务）, [OrderInfo].[csNo], [OrderInfo].[csName] AS 直接客户, [OrderInfo].[OtherNo], [OrderInfo].[OtherName] AS 其他客户
FROM OrderInfo;

-- Older name of the same view (FormOrderTraceAdm).
CREATE VIEW orderinfoview AS SELECT * FROM OrderInfoView1;

-- select * positions: 0 id, 4 件数, 8 重量, 9 体积 (summed), 11 and 12 hidden.
CREATE VIEW OrderCargoView AS
SELECT id, orderno AS 订单编号, cargoname AS 品名, package AS 包装方式, pcs AS 件数,
 length AS 长, width AS 宽, height AS 高, wt AS 重量, vol AS 体积, mem AS 备注, isdel, planno AS 配载单号
FROM OrderCargo;

-- select * positions: 0 id, 1 订单编号, 2-5 shown, 6 hidden.
CREATE VIEW OrderTraceView AS
SELECT id, orderno AS 订单编号, tracestate AS 跟踪状态, tracedes AS 跟踪描述, tracedate AS 发生时间, mem AS 备注, isdel
FROM OrderTrace;

CREATE VIEW plantrackview AS
SELECT id, planno AS 配载单号, state AS 跟踪状态, info AS 跟踪描述, TrackTime AS 发生时间, mem AS 备注, isdel
FROM PlanTrackInfo;

-- select * positions: 0-2 hidden, 3-6 shown, 7 hidden.
CREATE VIEW CsListView AS
SELECT id, orderno AS 订单编号, clientno AS 客户编号, clientname AS 服务对象, cscontent AS 服务内容,
 cstime AS 服务时间, inptuser AS 录入人, isdel
FROM CsList;

-- select * positions (frmAccountMain): 0 id, 1 帐单编号, 6 应收金额, 12 对帐状态, 16 销帐状态,
-- 20 发票号, 21 凭证号, 26 isdel (hidden), 27 回单确认, 28 回单确认（财务）.
CREATE VIEW accountsView AS
SELECT a.id AS id, a.accountno AS 帐单编号, a.orderno AS 订单编号, a.feetypeno AS 费用编号,
 a.feetypename AS 费用类型, a.customerno AS 客户编号, a.debit AS 应收金额, a.credit AS 应付金额,
 a.customername AS 帐单对象, a.memo1 AS 备注, a.inputperson AS 录入人, a.inputdate AS 录入时间,
 a.checkflag AS 对帐状态, a.checkno AS 对帐编号, a.checkperson AS 对帐人, a.checkdate AS 对帐时间,
 a.overflag AS 销帐状态, a.overno AS 销帐编号, a.overperson AS 销帐人, a.overdate AS 销帐时间,
 a.invoiceno AS 发票号, a.credenceno AS 凭证号, a.signTag AS 签字状态, a.signperson AS 签字人,
 a.signdate AS 签字时间, a.delperson AS 删除人, a.isdel AS isdel,
 o.hdState AS 回单确认, o.hdcwState AS 回单确认（财务）
FROM accounts a LEFT JOIN OrderInfo o ON o.orderNo = a.orderno AND o.isdel = 0;

-- Cargo not yet on a load plan. Names as the Attemper grid binds them. The caller has no isdel filter.
CREATE VIEW Attsearch AS
SELECT c.id AS ID, c.orderno AS orderNO, c.cargoname AS cargoName, c.package AS package,
 c.pcs AS pcs, c.vol AS vol, c.wt AS wt, c.mem AS mem,
 o.transportType AS transportType, o.des AS des, o.dep AS dep, o.takeTime AS takeTime, o.sendTime AS sendTime,
 o.consignorAddr AS consignorAddr, o.consigneeAddr AS consigneeAddr, o.consignorNo AS consignorno, o.consigneeNo AS consigneeno
FROM OrderCargo c JOIN OrderInfo o ON o.orderNo = c.orderno
WHERE c.isdel = 0 AND o.isdel = 0 AND c.planno = '';

CREATE VIEW AutoPrice_Info AS
SELECT id, code, priceName, mnemonic, transportType, des, dep, mlg, PriceType, minValue, maxValue,
 price, price AS price1, motoType, mem, inptuser, updtuser, updtdate, isdel
FROM AutoPriceInfo;

CREATE VIEW City_Info AS
SELECT id, code, cityName, mnemonic, type,
 CASE type WHEN 0 THEN '国内货运' WHEN 1 THEN '国际货运' ELSE '' END AS typename,
 inptuser, updtuser, updtdate, isdel
FROM CityInfo;

CREATE VIEW User_Info AS
SELECT id, code, cname, depart, departCode, duty, login,
 CASE login WHEN 0 THEN '可登陆' ELSE '不可登陆' END AS loginname,
 email, tel, mobile, mem, inptuser, updtuser, updtdate, isdel
FROM UserInfo;

-- Seed rows: what a first run needs. dbconfig stays empty (DBConfig.vb adds the row at first login).

INSERT INTO CodeAdm (codetype, codehead, codeid) VALUES
('order','DD',0), ('client','KH',0), ('depart','BM',1), ('fee','FY',0), ('Price','BJ',0),
('PlanNO','PZ',0), ('checkNO','DZ',0), ('overNO','XZ',0), ('Account','ZD',0);

INSERT INTO oilcost (oilcost) VALUES (0);

INSERT INTO DepartInfo (code, depart) VALUES ('BM1','管理部');

INSERT INTO DutyInfo (duty) VALUES ('管理员');

-- Administrator (id 1, which FormUserList never lets be deleted): code admin, password admin.
INSERT INTO UserInfo (id, code, cname, duty, depart, departCode, login, psw,
  AddAutoPrice, EditAutoPrice, DelAutoPrice,
  Addorder, editorder, delorder, ordergo, ordersign, ordertrace, AddHD, AddHDCW,
  OrderDocuments, OrderExcel, OrderSend, OrderCargoAdm, OrderFeeAdm, OrderTraceAdm, OrderCsAdm, DeleteHD, DeleteHDCW,
  orderinto,
  AttemperStart, AttemperFinish, AttemperTrace, AttemperDel,
  EditOrderTrace, DelOrderTrace,
  DelAttemperTrace,
  FeeSearch,
  EditAcc, CreateAcc, CheckAcc, OverAcc, SplitAcc, FPAcc, PZAcc, SignAcc,
  AddClientAdm, EditClientAdm, DelClientAdm,
  AddCsAdm, EditCsAdm, DelCsAdm,
  AddClient, EditClient, DelClient,
  AddCity, EditCity, DelCity,
  AddMlg, EditMlg, DelMlg,
  AddOpType, EditOpType, DelOpType,
  AddFeeType, EditFeeType, DelFeeType,
  AddMotoType, EditMotoType, DelMotoType,
  AddMotoInfo, EditMotoInfo, DelMotoInfo,
  AddCargoType, EditCargoType, DelCargoType,
  AddPackage, EditPackage, DelPackage,
  AddDepart, EditDepart, DelDepart,
  AddDuty, EditDuty, DelDuty,
  AddUser, EditUser, DelUser, PowerAdm,
  AddMail, EditMail, DelMail)
VALUES (1, 'admin', '系统管理员', '管理员', '管理部', 'BM1', 0, 'admin',
  1,1,1,
  1,1,1,1,1,1,1,1,
  1,1,1,1,1,1,1,1,1,
  1,
  1,1,1,1,
  1,1,
  1,
  0,
  1,1,1,1,1,1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,
  1,1,1,1,
  1,1,1);

INSERT INTO rightview (id, RED, RCD, rem) VALUES
(1,'新增','AddAutoPrice','报价管理—自动报价设置'),
(2,'修改','EditAutoPrice','报价管理—自动报价设置'),
(3,'删除','DelAutoPrice','报价管理—自动报价设置'),
(4,'新增','Addorder','订单管理—订单管理'),
(5,'修改','editorder','订单管理—订单管理'),
(6,'删除','delorder','订单管理—订单管理'),
(7,'发车','ordergo','订单管理—订单管理'),
(8,'签收','ordersign','订单管理—订单管理'),
(9,'添加跟踪','ordertrace','订单管理—订单管理'),
(10,'回单确认','AddHD','订单管理—订单管理'),
(11,'回单确认（财务）','AddHDCW','订单管理—订单管理'),
(12,'其他资料','OrderDocuments','订单管理—订单详细'),
(13,'生成Excel','OrderExcel','订单管理—订单详细'),
(14,'发送邮件','OrderSend','订单管理—订单详细'),
(15,'货物管理','OrderCargoAdm','订单管理—订单详细'),
(16,'费用管理','OrderFeeAdm','订单管理—订单详细'),
(17,'跟踪管理','OrderTraceAdm','订单管理—订单详细'),
(18,'客服管理','OrderCsAdm','订单管理—订单详细'),
(19,'取消回单确认','DeleteHD','订单管理—订单详细'),
(20,'取消回单确认（财务）','DeleteHDCW','订单管理—订单详细'),
(21,'导入','orderinto','订单管理—导入Excel'),
(22,'发车','AttemperStart','配载运输—配载管理'),
(23,'到达','AttemperFinish','配载运输—配载管理'),
(24,'配载跟踪','AttemperTrace','配载运输—配载管理'),
(25,'删除','AttemperDel','配载运输—配载管理'),
(26,'修改','EditOrderTrace','跟踪管理—订单跟踪管理'),
(27,'删除','DelOrderTrace','跟踪管理—订单跟踪管理'),
(28,'删除','DelAttemperTrace','跟踪管理—运输跟踪管理'),
(29,'仅查询未入帐费用','FeeSearch','结算中心—费用查询'),
(30,'增加/修改明细','EditAcc','结算中心—帐务管理'),
(31,'生成帐单','CreateAcc','结算中心—帐务管理'),
(32,'对帐','CheckAcc','结算中心—帐务管理'),
(33,'销帐','OverAcc','结算中心—帐务管理'),
(34,'拆分','SplitAcc','结算中心—帐务管理'),
(35,'增加发票','FPAcc','结算中心—帐务管理'),
(36,'增加凭证','PZAcc','结算中心—帐务管理'),
(37,'签字','SignAcc','结算中心—帐务管理'),
(38,'新增','AddClientAdm','客户关系管理—客户信息管理'),
(39,'修改','EditClientAdm','客户关系管理—客户信息管理'),
(40,'删除','DelClientAdm','客户关系管理—客户信息管理'),
(41,'新增','AddCsAdm','客户关系管理—客户服务管理'),
(42,'修改','EditCsAdm','客户关系管理—客户服务管理'),
(43,'删除','DelCsAdm','客户关系管理—客户服务管理'),
(44,'新增','AddClient','基础设置—客户设置'),
(45,'修改','EditClient','基础设置—客户设置'),
(46,'删除','DelClient','基础设置—客户设置'),
(47,'新增','AddCity','基础设置—城市设置'),
(48,'修改','EditCity','基础设置—城市设置'),
(49,'删除','DelCity','基础设置—城市设置'),
(50,'新增','AddMlg','基础设置—里程设置'),
(51,'修改','EditMlg','基础设置—里程设置'),
(52,'删除','DelMlg','基础设置—里程设置'),
(53,'新增','AddOpType','基础设置—操作类型'),
(54,'修改','EditOpType','基础设置—操作类型'),
(55,'删除','DelOpType','基础设置—操作类型'),
(56,'新增','AddFeeType','基础设置—费用类型'),
(57,'修改','EditFeeType','基础设置—费用类型'),
(58,'删除','DelFeeType','基础设置—费用类型'),
(59,'新增','AddMotoType','基础设置—车辆类型'),
(60,'修改','EditMotoType','基础设置—车辆类型'),
(61,'删除','DelMotoType','基础设置—车辆类型'),
(62,'新增','AddMotoInfo','基础设置—车辆信息'),
(63,'修改','EditMotoInfo','基础设置—车辆信息'),
(64,'删除','DelMotoInfo','基础设置—车辆信息'),
(65,'新增','AddCargoType','基础设置—货物属性'),
(66,'修改','EditCargoType','基础设置—货物属性'),
(67,'删除','DelCargoType','基础设置—货物属性'),
(68,'新增','AddPackage','基础设置—包装方式'),
(69,'修改','EditPackage','基础设置—包装方式'),
(70,'删除','DelPackage','基础设置—包装方式'),
(71,'新增','AddDepart','系统管理—部门设置'),
(72,'修改','EditDepart','系统管理—部门设置'),
(73,'删除','DelDepart','系统管理—部门设置'),
(74,'新增','AddDuty','系统管理—职务设置'),
(75,'修改','EditDuty','系统管理—职务设置'),
(76,'删除','DelDuty','系统管理—职务设置'),
(77,'新增','AddUser','系统管理—用户设置'),
(78,'修改','EditUser','系统管理—用户设置'),
(79,'删除','DelUser','系统管理—用户设置'),
(80,'权限设置','PowerAdm','系统管理—用户设置'),
(81,'新增','AddMail','系统管理—邮件设置'),
(82,'修改','EditMail','系统管理—邮件设置'),
(83,'删除','DelMail','系统管理—邮件设置');
