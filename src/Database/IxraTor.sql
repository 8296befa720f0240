-- IxraTor main database (SQLite, read through the OleDb stand-in as IxraTor.db): the tables
-- the program's SQL and grids name, and the views its screens read. No data rows.

-- Work data of the production system; the program reads it and keeps its markers in the יעף columns.
CREATE TABLE [נתוני עבודה] (
    [מס ניתוב] TEXT,
    [מס עבודה] TEXT,
    [מספר פריט] TEXT,
    [לקוח] TEXT,
    [מס הזמנה] TEXT,
    [שורה] INTEGER,
    [הרכבה הבאה] TEXT,
    [כמ R/C] INTEGER,
    [יעף הז קשיחים] TEXT DEFAULT '',
    [יעף ספק קשיחים] TEXT DEFAULT '',
    [יעף קב קשיחים] TEXT DEFAULT '',
    [יעף הז חומר] TEXT DEFAULT '',
    [יעף QA/MRB] TEXT DEFAULT ''
);

-- Check table read after each write (select * from yaaf).
CREATE TABLE yaaf (ID INTEGER);

CREATE TABLE YAAF_OrderHHead (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    orderNum TEXT,
    orderDate DATETIME,
    ID_DATE DATETIME,
    headNote TEXT
);

CREATE TABLE YAAF_OrderHDet (
    OHLineID INTEGER PRIMARY KEY AUTOINCREMENT,
    ID INTEGER,
    hardNum TEXT,
    workNum TEXT,
    NituvNum TEXT,
    Qty INTEGER,
    countM INTEGER,
    itemNum TEXT,
    cust TEXT,
    DetNote TEXT,
    CustOrder TEXT,
    spk TEXT,
    line INTEGER,
    price DOUBLE
);

CREATE TABLE YAAF_OrderHNotes (
    Av TEXT,
    Son TEXT,
    rec_note TEXT,
    hardNum TEXT,
    workNum TEXT,
    orderNum TEXT,
    DetNote TEXT
);

CREATE TABLE YAAF_OrderMHead (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    orderNum TEXT,
    orderDate DATETIME,
    ID_DATE DATETIME,
    headNote TEXT
);

CREATE TABLE YAAF_OrderMDet (
    RECID INTEGER PRIMARY KEY AUTOINCREMENT,
    ID INTEGER,
    Mcode INTEGER,
    sugName TEXT,
    sugName1 TEXT,
    sugName2 TEXT,
    sugDet TEXT,
    workNum TEXT,
    itemNum TEXT,
    NituvNum TEXT,
    av TEXT,
    UnionRec INTEGER,
    qty DOUBLE,
    cust TEXT,
    CustOrder TEXT,
    spk TEXT,
    line INTEGER,
    DetNote TEXT,
    CloseRec INTEGER DEFAULT 0
);

CREATE TABLE YAAF_GethDocHead (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    GetDocDate DATETIME,
    ID_DATE DATETIME
);

CREATE TABLE YAAF_GethDocDet (
    ID INTEGER,
    orderNum TEXT,
    hardNum TEXT,
    nituvNum TEXT,
    qty INTEGER,
    RecNote TEXT
);

CREATE TABLE YAAF_GetMDocHead (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    GetDocDate DATETIME,
    ID_DATE DATETIME
);

CREATE TABLE YAAF_GetMDocDet (
    ID INTEGER,
    RECID INTEGER,
    nituvNum TEXT,
    lotNum TEXT,
    qty DOUBLE,
    RecNote TEXT
);

CREATE TABLE YAAF_Q (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    ACT TEXT,
    qNum TEXT,
    NituvNum TEXT,
    workNum TEXT,
    itemNum TEXT,
    cust TEXT,
    rec_date DATETIME,
    ID_DATE_TIME DATETIME,
    Auto INTEGER,
    SonNituv TEXT,
    ans INTEGER,
    ansDate DATETIME,
    doc TEXT,
    ansDoc TEXT
);

CREATE TABLE OBTANO_COUNTM_INDEX (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateTimeKey TEXT
);

CREATE TABLE OBTANO_VAL1 (val1 TEXT);

CREATE TABLE OBTANO_VAL_TLW (val1 TEXT);

-- Hardware order lines with their order; totalQty sums the part's quantity over the order.
CREATE VIEW seeOrderH AS
SELECT o.OHLineID, h.orderNum, h.orderDate, o.hardNum, o.workNum, o.itemNum, o.CustOrder,
       o.NituvNum, o.Qty,
       (SELECT SUM(t.Qty) FROM YAAF_OrderHDet t WHERE t.ID = o.ID AND t.hardNum = o.hardNum) AS totalQty,
       o.cust, o.spk, o.line, o.price, o.DetNote
FROM YAAF_OrderHDet o JOIN YAAF_OrderHHead h ON h.ID = o.ID;

-- Material order lines with their order.
CREATE VIEW seeOrderM AS
SELECT o.RECID, o.CloseRec, h.orderNum, h.orderDate, o.Mcode, o.sugName, o.sugName1, o.sugName2,
       o.sugDet, o.workNum, o.itemNum, o.NituvNum, o.av, o.UnionRec, o.qty, o.cust, o.CustOrder,
       o.spk, o.line, o.DetNote
FROM YAAF_OrderMDet o JOIN YAAF_OrderMHead h ON h.ID = o.ID;

-- Hardware receipt lines with their document and the order line received
-- (matched by orderNum, hardNum and routing).
CREATE VIEW seeGetHDet AS
SELECT d.ID, g.GetDocDate, d.nituvNum, d.hardNum, d.qty, o.Qty AS orderqty, o.workNum, o.itemNum,
       o.CustOrder, h.orderDate, d.orderNum, o.cust, o.spk, d.RecNote
FROM YAAF_GethDocDet d JOIN YAAF_GethDocHead g ON g.ID = d.ID
LEFT JOIN YAAF_OrderHHead h ON h.orderNum = d.orderNum
LEFT JOIN YAAF_OrderHDet o ON o.ID = h.ID AND o.hardNum = d.hardNum AND o.NituvNum = d.nituvNum;

-- Material receipt lines with their document and the order line received (by RECID).
CREATE VIEW seeGetMDet AS
SELECT d.ID, g.GetDocDate, d.nituvNum, d.lotNum, d.qty, o.qty AS orderqty, o.workNum, o.itemNum,
       o.Mcode, o.sugName, o.sugName1, o.sugName2, o.sugDet, o.cust, o.CustOrder, o.spk,
       h.orderDate, h.orderNum, d.RecNote
FROM YAAF_GetMDocDet d JOIN YAAF_GetMDocHead g ON g.ID = d.ID
LEFT JOIN YAAF_OrderMDet o ON o.RECID = d.RECID
LEFT JOIN YAAF_OrderMHead h ON h.ID = o.ID;

-- Received quantity per hardware order line that has receipts, beside the ordered qty.
CREATE VIEW SumGetH AS
SELECT v.NituvNum, v.hardNum, r.sumqty, v.Qty, v.workNum, v.itemNum, v.CustOrder, v.orderDate,
       v.orderNum, v.cust, v.spk
FROM seeOrderH v
JOIN (SELECT orderNum, hardNum, nituvNum, SUM(qty) AS sumqty FROM YAAF_GethDocDet
      GROUP BY orderNum, hardNum, nituvNum) r
  ON r.orderNum = v.orderNum AND r.hardNum = v.hardNum AND r.nituvNum = v.NituvNum;

-- Received quantity per material order line and LOT, beside the ordered qty.
CREATE VIEW SumGetM AS
SELECT v.NituvNum, r.lotNum, r.sumqty, v.qty, v.workNum, v.itemNum, v.Mcode, v.sugName,
       v.sugName1, v.sugName2, v.sugDet, v.cust, v.CustOrder, v.spk, v.orderDate, v.orderNum
FROM seeOrderM v
JOIN (SELECT RECID, lotNum, SUM(qty) AS sumqty FROM YAAF_GetMDocDet GROUP BY RECID, lotNum) r
  ON r.RECID = v.RECID;

-- Hardware order lines not yet fully received; sumQty is empty when nothing was received.
CREATE VIEW SeeOrderHNullGetQty AS
SELECT v.OHLineID, v.orderNum, v.orderDate, v.NituvNum, v.itemNum, v.hardNum, v.workNum,
       r.sumQty, v.Qty, v.totalQty, v.cust, v.CustOrder, v.spk, v.line, v.price, v.DetNote
FROM seeOrderH v
LEFT JOIN (SELECT orderNum, hardNum, nituvNum, SUM(qty) AS sumQty FROM YAAF_GethDocDet
           GROUP BY orderNum, hardNum, nituvNum) r
  ON r.orderNum = v.orderNum AND r.hardNum = v.hardNum AND r.nituvNum = v.NituvNum
WHERE v.Qty > IFNULL(r.sumQty, 0);

-- Hardware order heads that still have open lines; countLines counts those lines.
CREATE VIEW SeeHOpenHead AS
SELECT h.ID, h.orderNum, h.orderDate, h.ID_DATE, COUNT(*) AS countLines, h.headNote
FROM YAAF_OrderHHead h JOIN SeeOrderHNullGetQty s ON s.orderNum = h.orderNum
GROUP BY h.ID, h.orderNum, h.orderDate, h.ID_DATE, h.headNote;

-- Order number and routing of each open hardware line (the [יעף הז קשיחים] marker).
CREATE VIEW OHOpenNituv AS
SELECT DISTINCT orderNum, NituvNum FROM SeeOrderHNullGetQty;

-- Open material lines whose receipts reach the ordered qty.
CREATE VIEW UPD_CLOSEREC AS
SELECT o.RECID AS RecID
FROM YAAF_OrderMDet o JOIN YAAF_GetMDocDet d ON d.RECID = o.RECID
WHERE o.CloseRec = 0
GROUP BY o.RECID, o.qty
HAVING SUM(d.qty) >= o.qty;

-- Questions with the question's and the answer's day at midnight, for date filters.
CREATE VIEW seeQ AS
SELECT ID, ACT, qNum, rec_date, NituvNum, workNum, itemNum, cust, ans, ansDate, doc, Auto,
       substr(rec_date, 1, 10) || ' 00:00:00' AS intQdate,
       substr(ansDate, 1, 10) || ' 00:00:00' AS intAdate
FROM YAAF_Q;
