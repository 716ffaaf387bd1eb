-- Stand-in for the WMS server's database (not the real one): schema and seed rows, loaded fresh at
-- each start of the stand-in. One section an area; a later area adds its columns with ALTER TABLE.

-- ==== login, menus ====
CREATE TABLE ms_Branch (Branch_Id INTEGER PRIMARY KEY, Branch_Name TEXT NOT NULL, Mobile_Version TEXT NOT NULL, ConnectionStr TEXT NOT NULL);
CREATE TABLE ms_User (user_index TEXT PRIMARY KEY, userName TEXT NOT NULL UNIQUE, userFullName TEXT NOT NULL,
  Password_MD5 TEXT NOT NULL, group_index TEXT NOT NULL, status_id INTEGER NOT NULL, Department_Index TEXT NOT NULL);
CREATE TABLE tb_Audit (Audit_Index INTEGER PRIMARY KEY AUTOINCREMENT, TypeLog INTEGER NOT NULL, user_index TEXT,
  Host_Name TEXT, Description TEXT, Document_Index TEXT, Document_No TEXT, Audit_Date TEXT NOT NULL DEFAULT CURRENT_TIMESTAMP);
CREATE TABLE ms_MenuControl (group_index TEXT NOT NULL, menuItem_Name TEXT NOT NULL, Enable BOOLEAN NOT NULL);
CREATE TABLE ms_Config (Config_Key TEXT PRIMARY KEY, Config_Value TEXT NOT NULL);

INSERT INTO ms_Branch VALUES (1, 'คลังสินค้าหลัก', '3.7.1304.1171', 'WMS_MAIN');
INSERT INTO ms_User VALUES ('0010000000001', 'admin', 'ผู้ดูแลระบบ', '81DC9BDB52D04DC20036DBD8313ED055', '0010000000000', 1, '0010000000001'),
                           ('0010000000002', 'somchai', 'สมชาย ใจดี', '674F3C2C1A8A6F90461E8A66FB5550BA', '0010000000002', 1, '0010000000001');
INSERT INTO ms_MenuControl SELECT g.group_index, b.name, 1 FROM (SELECT '0010000000000' AS group_index UNION SELECT '0010000000002') g,
  (SELECT 'btnAdjust' AS name UNION SELECT 'btnLoading' UNION SELECT 'btnPicking' UNION SELECT 'btnPutaway' UNION SELECT 'btnReceipt'
   UNION SELECT 'btnRelocate' UNION SELECT 'btnstock' UNION SELECT 'btnSKU' UNION SELECT 'bttChecker' UNION SELECT 'Button1') b;
INSERT INTO ms_Config VALUES ('USE_MOBILE_PICKING_TEST', '0');

-- ==== master data and stock ====
CREATE TABLE ms_SKU (Sku_Index TEXT PRIMARY KEY, Sku_Id TEXT NOT NULL UNIQUE, Str1 TEXT NOT NULL, Barcode1 TEXT NOT NULL DEFAULT '',
  Qty_Per_Pallet REAL NOT NULL DEFAULT 0, Unit_Width REAL NOT NULL DEFAULT 0, Unit_Length REAL NOT NULL DEFAULT 0,
  Unit_Height REAL NOT NULL DEFAULT 0, Volume REAL NOT NULL DEFAULT 0, Weight REAL NOT NULL DEFAULT 0);
CREATE TABLE ms_BarcodeMapping (Map_ID INTEGER PRIMARY KEY AUTOINCREMENT, Sku_Index TEXT NOT NULL, Barcode TEXT NOT NULL);
CREATE TABLE ms_ItemStatus (ItemStatus_Index TEXT PRIMARY KEY, ItemStatus_Id TEXT NOT NULL, Description TEXT NOT NULL);
CREATE TABLE ms_Customer (Customer_Index TEXT PRIMARY KEY, Customer_Id TEXT NOT NULL, Customer_Name TEXT NOT NULL);
CREATE TABLE ms_DocumentType (DocumentType_Index TEXT PRIMARY KEY, Process_Id INTEGER NOT NULL, Description TEXT NOT NULL);
CREATE TABLE ms_Location (Location_Index TEXT PRIMARY KEY, Location_Alias TEXT NOT NULL UNIQUE, Max_Weight REAL NOT NULL DEFAULT 0,
  Max_Qty REAL NOT NULL DEFAULT 0);
CREATE TABLE tb_LocationBalance (LocationBalance_Index INTEGER PRIMARY KEY AUTOINCREMENT, Location_Index TEXT NOT NULL,
  Sku_Index TEXT NOT NULL, ItemStatus_Index TEXT NOT NULL, Customer_Index TEXT NOT NULL DEFAULT '', PLot TEXT NOT NULL DEFAULT '',
  ERP_Location TEXT NOT NULL DEFAULT '', Barcode_Ixlanor_Guid TEXT NOT NULL DEFAULT '', Qty_Bal REAL NOT NULL DEFAULT 0,
  ReserveQty REAL NOT NULL DEFAULT 0, Weight_Bal REAL NOT NULL DEFAULT 0);

INSERT INTO ms_ItemStatus VALUES ('0010000000001', 'GOOD', 'สินค้าดี'), ('0010000000002', 'DAMAGE', 'สินค้าเสีย');
INSERT INTO ms_Customer VALUES ('0010000000001', 'C001', 'บริษัท ตัวอย่าง จำกัด'), ('0010000000002', 'C002', 'ห้างหุ้นส่วน ทดสอบ');
INSERT INTO ms_SKU VALUES
  ('0010000000001', 'AB-1001', 'ตู้เย็น 2 ประตู', '8850000000011', 10, 60, 70, 170, 0.714, 55),
  ('0010000000002', 'AB-1002', 'เครื่องซักผ้า', '8850000000028', 12, 60, 60, 90, 0.324, 40),
  ('0010000000003', 'CD-2001', 'พัดลมตั้งพื้น', '8850000000035', 40, 40, 40, 120, 0.192, 6),
  ('0010000000004', 'CD-2002', 'หม้อหุงข้าว', '8850000000042', 60, 30, 30, 30, 0.027, 3),
  ('0010000000005', 'EF-3001', 'ไมโครเวฟ', '8850000000059', 30, 50, 40, 30, 0.06, 12);
INSERT INTO ms_Location VALUES
  ('0010000000001', 'A-01-01', 1000, 100), ('0010000000002', 'A-01-02', 1000, 100), ('0010000000003', 'A-02-01', 1000, 100),
  ('0010000000004', 'A-02-02', 1000, 100), ('0010000000005', 'B-01-01', 500, 50), ('0010000000006', 'B-01-02', 500, 50),
  ('0010000000007', 'B-02-01', 200, 20), ('0010000000008', 'RCV-01', 5000, 1000);
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, Qty_Bal, Weight_Bal) VALUES
  ('0010000000001', '0010000000001', '0010000000001', '0010000000001', 'L2601', 8, 440),
  ('0010000000002', '0010000000002', '0010000000001', '0010000000001', 'L2601', 10, 400),
  ('0010000000003', '0010000000003', '0010000000001', '0010000000002', 'L2602', 30, 180),
  ('0010000000005', '0010000000004', '0010000000001', '0010000000002', 'L2602', 50, 150);

-- ==== documents that the menus count ====
CREATE TABLE tb_Order (Order_Index TEXT PRIMARY KEY, Order_No TEXT NOT NULL);
CREATE TABLE tb_OrderItem (OrderItem_Index INTEGER PRIMARY KEY AUTOINCREMENT, Order_Index TEXT NOT NULL, Sku_Index TEXT NOT NULL,
  ItemStatus_Index TEXT NOT NULL, Total_Qty REAL NOT NULL DEFAULT 0, Putaway_Qty REAL NOT NULL DEFAULT 0);
-- Status: 1 waits for picking, 2 picked, 3 loaded; HandOver_Status: 0 waits for the goods check once picked, 1 checked
CREATE TABLE tb_Withdraw (Withdraw_Index TEXT PRIMARY KEY, Withdraw_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1,
  HandOver_Status INTEGER NOT NULL DEFAULT 0);
CREATE TABLE tb_WithdrawItem (WithdrawItem_Index INTEGER PRIMARY KEY AUTOINCREMENT, Withdraw_Index TEXT NOT NULL,
  Sku_Index TEXT NOT NULL, ItemStatus_Index TEXT NOT NULL, Location_Index TEXT NOT NULL DEFAULT '', Qty REAL NOT NULL DEFAULT 0);
CREATE TABLE tb_SalesOrder (SalesOrder_Index TEXT PRIMARY KEY, SalesOrder_No TEXT NOT NULL, Customer_Index TEXT NOT NULL DEFAULT '',
  Status INTEGER NOT NULL DEFAULT 1);
CREATE TABLE tb_SalesOrderItem (SalesOrderItem_Index INTEGER PRIMARY KEY AUTOINCREMENT, SalesOrder_Index TEXT NOT NULL,
  Sku_Index TEXT NOT NULL, Qty REAL NOT NULL DEFAULT 0);
-- Status: 1 open, 2 confirmed
CREATE TABLE tb_Adjust (Adjust_Index TEXT PRIMARY KEY, Adjust_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1);
CREATE TABLE tb_TransferOrder (TransferOrder_Index TEXT PRIMARY KEY, TransferOrder_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1);

-- ==== sku ====
ALTER TABLE ms_SKU ADD COLUMN IsControlAsset BOOLEAN NOT NULL DEFAULT 0;
ALTER TABLE ms_SKU ADD COLUMN IsControlPack BOOLEAN NOT NULL DEFAULT 0;
INSERT INTO ms_BarcodeMapping (Sku_Index, Barcode) VALUES ('0010000000001', 'SK00000001'), ('0010000000001', 'SK00000002');
INSERT INTO ms_Location VALUES ('SK00000001', 'SK-01-01', 1000, 100);
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, Qty_Bal, ReserveQty, Weight_Bal) VALUES
  ('SK00000001', '0010000000004', '0010000000001', '0010000000002', 'L2602', 20, 0, 60),
  ('SK00000001', '0010000000005', '0010000000001', '0010000000001', 'L2601', 10, 4, 120);
-- ==== end sku ====

-- ==== receipt ====
-- Receipts are tb_Order (header) and tb_OrderItem (one line a SKU, status and lot); Total_Qty is in base units.
ALTER TABLE tb_Order ADD COLUMN DocumentType_Index TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_Order ADD COLUMN Customer_Index TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_Order ADD COLUMN Order_Date TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_Order ADD COLUMN Ref_No1 TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_Order ADD COLUMN PO_No TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_Order ADD COLUMN Comment TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_OrderItem ADD COLUMN PLot TEXT NOT NULL DEFAULT '';
CREATE TABLE ms_Supplier (Supplier_Index TEXT PRIMARY KEY, Supplier_Name TEXT NOT NULL);
-- DocumentType_Index: the PO's type (process 10); Doc_Ref: the receipt type (process 1) its receipts take.
CREATE TABLE tb_PurchaseOrder (PurchaseOrder_Index TEXT PRIMARY KEY, PurchaseOrder_No TEXT NOT NULL, PO_No_LP TEXT NOT NULL DEFAULT '',
  DocumentType_Index TEXT NOT NULL, Doc_Ref TEXT NOT NULL, Supplier_Index TEXT NOT NULL DEFAULT '', Remark TEXT NOT NULL DEFAULT '');
CREATE TABLE tb_PurchaseOrderItem (PurchaseOrderItem_Index TEXT PRIMARY KEY, PurchaseOrder_Index TEXT NOT NULL, Sku_Index TEXT NOT NULL,
  Total_Qty REAL NOT NULL, Total_Received_Qty REAL NOT NULL DEFAULT 0, Ref_No1 TEXT NOT NULL DEFAULT '', Ref_No2 TEXT NOT NULL DEFAULT '',
  WareHouse_Code TEXT NOT NULL DEFAULT '');
-- The item statuses a receipt type allows, and its default.
CREATE TABLE ms_DocumentType_ItemStatus (DocumentType_Index TEXT NOT NULL, ItemStatus_Index TEXT NOT NULL, IsDefault BOOLEAN NOT NULL DEFAULT 0);
CREATE TABLE ms_QCReason (QCReason_Index TEXT PRIMARY KEY, Description TEXT NOT NULL);

-- POs to receive: PO2601-0001 (LP-77001) and PO2601-0002 (LP-77002); a deposit scans the SKUs' Barcode1 (8850000000011 is AB-1001).
INSERT INTO ms_DocumentType VALUES ('RC00000001', 10, 'ใบสั่งซื้อ'), ('0010000000056', 10, 'ใบสั่งซื้อ (เลขที่ LP)'),
  ('RC00000002', 1, 'รับสินค้าตาม PO'), ('0010000000067', 1, 'รับฝากสินค้า');
INSERT INTO ms_DocumentType_ItemStatus VALUES ('RC00000002', '0010000000001', 1), ('RC00000002', '0010000000002', 0),
  ('0010000000067', '0010000000001', 1), ('0010000000067', '0010000000002', 0);
INSERT INTO ms_Config VALUES ('DEFAULT_CUSTOMER', '0010000000001');
INSERT INTO ms_QCReason VALUES ('RC00000001', 'สินค้าชำรุด'), ('RC00000002', 'จำนวนไม่ครบ');
INSERT INTO ms_Supplier VALUES ('RC00000001', 'บริษัท ซัพพลาย ไทย จำกัด');
INSERT INTO tb_PurchaseOrder VALUES ('RC00000001', 'PO2601-0001', 'LP-77001', 'RC00000001', 'RC00000002', 'RC00000001', 'ส่งก่อนเที่ยง'),
  ('RC00000002', 'PO2601-0002', 'LP-77002', '0010000000056', 'RC00000002', 'RC00000001', '');
INSERT INTO tb_PurchaseOrderItem VALUES ('RC00000001', 'RC00000001', '0010000000001', 10, 0, 'P-1001', 'ตู้เย็น', 'WH1'),
  ('RC00000002', 'RC00000001', '0010000000002', 5, 2, 'P-1002', 'เครื่องซักผ้า', 'WH1'),
  ('RC00000003', 'RC00000002', '0010000000003', 20, 0, 'P-2001', 'พัดลม', 'WH2');

-- ==== end receipt ====

-- ==== putaway, stock check ====
-- Receipts waiting for putaway (their header columns come with the receipt section; the owner is that of the stock put away).
-- Scan 8850000000011 (AB-1001) on RC-PA-0001; on RC-PA-0002 8850000000028, 8859999000001 and 8850000000035 (CD-2001, DAMAGE and GOOD).
INSERT INTO tb_Order (Order_Index, Order_No, Ref_No1, Customer_Index) VALUES
  ('PA00000001', 'RC-PA-0001', 'PO-PA-01', '0010000000001'), ('PA00000002', 'RC-PA-0002', 'PO-PA-02', '0010000000002');
INSERT INTO tb_OrderItem (Order_Index, Sku_Index, ItemStatus_Index, Total_Qty, Putaway_Qty) VALUES
  ('PA00000001', '0010000000001', '0010000000001', 20, 10),
  ('PA00000002', '0010000000002', '0010000000001', 12, 0), ('PA00000002', '0010000000005', '0010000000001', 30, 0),
  ('PA00000002', '0010000000003', '0010000000002', 10, 0), ('PA00000002', '0010000000003', '0010000000001', 3, 0);
-- one carton barcode printed on two SKUs
INSERT INTO ms_BarcodeMapping (Sku_Index, Barcode) VALUES ('0010000000002', '8859999000001'), ('0010000000005', '8859999000001');
-- a pallet with its tag GUID, and loose stock of the same SKU
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, ERP_Location, Barcode_Ixlanor_Guid, Qty_Bal, ReserveQty, Weight_Bal)
  VALUES ('0010000000006', '0010000000005', '0010000000001', '0010000000001', 'L2603', 'SO-PA-01', 'PA-TAG-0001', 30, 5, 360),
         ('0010000000007', '0010000000005', '0010000000002', '0010000000001', 'L2601', '', '', 12, 0, 144);

-- ==== end putaway, stock check ====

-- ==== relocation, transfer orders ====
INSERT INTO ms_DocumentType VALUES ('RL00000001', 5, 'ย้ายสินค้าภายในคลัง');
-- a pallet with an SO, tag RL00000001: 1|1|0|SO-RL01|L2603|R1|R2|0010000000005|0010000000005|20|20|240|01/03/2026|01/03/2028|RL00000001
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, ERP_Location, Barcode_Ixlanor_Guid, Qty_Bal, Weight_Bal)
  VALUES ('0010000000002', '0010000000005', '0010000000001', '0010000000001', 'L2603', 'SO-RL01', 'RL00000001', 20, 240);

-- transfer orders (tb_TransferOrder Status 1 open, 2 confirmed); their lines, Status 1 to move, 2 moved
CREATE TABLE tb_TransferOrderItem (TransferStatusLocation_Index TEXT PRIMARY KEY, TransferOrder_Index TEXT NOT NULL, Sku_Index TEXT NOT NULL,
  ItemStatus_Index TEXT NOT NULL, Customer_Index TEXT NOT NULL DEFAULT '', PLot TEXT NOT NULL DEFAULT '', Qty REAL NOT NULL,
  Location_Index TEXT NOT NULL, New_Location_Index TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1);
INSERT INTO tb_TransferOrder VALUES ('RL00000001', 'TO-RL-0001', 1), ('RL00000002', 'TO-RL-0002', 1);
INSERT INTO tb_TransferOrderItem (TransferStatusLocation_Index, TransferOrder_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, Qty, Location_Index, New_Location_Index) VALUES
  ('RL00000001', 'RL00000001', '0010000000001', '0010000000001', '0010000000001', 'L2601', 3, '0010000000001', '0010000000004'),
  ('RL00000002', 'RL00000001', '0010000000003', '0010000000001', '0010000000002', 'L2602', 10, '0010000000003', '0010000000004'),
  ('RL00000003', 'RL00000002', '0010000000002', '0010000000001', '0010000000001', 'L2601', 5, '0010000000002', '0010000000006');
-- ==== end relocation, transfer orders ====

-- ==== stock count ====
ALTER TABLE tb_Adjust ADD COLUMN DocumentType TEXT NOT NULL DEFAULT '';
ALTER TABLE ms_SKU ADD COLUMN Package_Id TEXT NOT NULL DEFAULT 'ชิ้น';
CREATE TABLE ms_Barcode_Sharp (Barcode_Index INTEGER PRIMARY KEY AUTOINCREMENT, Description TEXT NOT NULL,
  Start_Model INTEGER NOT NULL, End_Model INTEGER NOT NULL, Start_Serial_No INTEGER NOT NULL, End_Serial_No INTEGER NOT NULL);
-- A count line: document x location x SKU x item status; Sku_Index NULL is a location with nothing in the system.
-- Status: 1 not counted, 2 counted, 3 not found.
CREATE TABLE tb_AdjustItemLocation (AdjustItemLocation_Index INTEGER PRIMARY KEY AUTOINCREMENT, Adjust_Index TEXT NOT NULL,
  Location_Index TEXT NOT NULL, Sku_Index TEXT, ItemStatus_Index TEXT, Count_1st_Total_Qty REAL NOT NULL DEFAULT 0,
  Status INTEGER NOT NULL DEFAULT 1);

-- AB1001S0000123 splits into model AB-1001 and serial S0000123; 8850000009998 is on the cartons of CD-2001 and CD-2002.
INSERT INTO ms_Barcode_Sharp (Description, Start_Model, End_Model, Start_Serial_No, End_Serial_No) VALUES ('AB-1001', 1, 6, 7, 14);
INSERT INTO ms_BarcodeMapping (Sku_Index, Barcode) VALUES ('0010000000003', '8850000009998'), ('0010000000004', '8850000009998');
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, Qty_Bal, Weight_Bal) VALUES
  ('0010000000005', '0010000000003', '0010000000001', '0010000000002', 'L2602', 5, 30);
INSERT INTO tb_Adjust (Adjust_Index, Adjust_No, DocumentType) VALUES ('AD00000001', 'ADJ-2601-001', 'ตรวจนับประจำเดือน'),
  ('AD00000002', 'ADJ-2601-002', 'ตรวจนับประจำปี');
INSERT INTO tb_AdjustItemLocation (Adjust_Index, Location_Index, Sku_Index, ItemStatus_Index) VALUES
  ('AD00000001', '0010000000001', '0010000000001', '0010000000001'), ('AD00000001', '0010000000002', '0010000000002', '0010000000001'),
  ('AD00000001', '0010000000005', '0010000000003', '0010000000001'), ('AD00000001', '0010000000005', '0010000000004', '0010000000001'),
  ('AD00000001', '0010000000008', NULL, NULL), ('AD00000002', '0010000000003', '0010000000003', '0010000000001');
-- ==== end stock count ====

-- ==== picking, goods check ====
-- A withdraw line is picked when Picked_Qty reaches Qty, checked (goods check) when Checked_Qty does;
-- tb_Withdraw.SalesOrder_Index names the DO/SO the withdrawal serves (and is loaded for).
ALTER TABLE tb_Withdraw ADD COLUMN SalesOrder_Index TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_WithdrawItem ADD COLUMN Picked_Qty REAL NOT NULL DEFAULT 0;
ALTER TABLE tb_WithdrawItem ADD COLUMN Checked_Qty REAL NOT NULL DEFAULT 0;
ALTER TABLE tb_Withdraw ADD COLUMN Picking_Start TEXT;
ALTER TABLE tb_SalesOrder ADD COLUMN SubRoute_No TEXT NOT NULL DEFAULT '';

-- To pick: WD-PK-001 scans 8850000000011 at A-01-01 and 8850000000035 at A-02-01, WD-PK-002 8850000000028 at A-01-02 and
-- 8850000000042 at B-01-01; PK-4001 of WD-PK-003 has no barcode yet (LP_frmMapBarByPicking sets one). WD-PK-004 waits for the goods check.
-- Once picked they load under their SOs: SO-PK-001 (WD-PK-001), SO-PK-002 (WD-PK-002 and WD-PK-004), SO-PK-003 (WD-PK-003).
INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Qty_Per_Pallet, Unit_Width, Unit_Length, Unit_Height, Volume, Weight) VALUES
  ('PK00000001', 'PK-4001', 'กาต้มน้ำไฟฟ้า', 48, 20, 20, 25, 0.01, 2);
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, Qty_Bal, Weight_Bal) VALUES
  ('0010000000004', 'PK00000001', '0010000000001', '0010000000001', 'L2603', 20, 40);
INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, Customer_Index, SubRoute_No) VALUES
  ('PK00000001', 'SO-PK-001', '0010000000001', 'R01-1'), ('PK00000002', 'SO-PK-002', '0010000000002', 'R02-1'),
  ('PK00000003', 'SO-PK-003', '0010000000001', 'R01-2');
INSERT INTO tb_SalesOrderItem (SalesOrder_Index, Sku_Index, Qty) VALUES ('PK00000001', '0010000000001', 2), ('PK00000001', '0010000000003', 5),
  ('PK00000002', '0010000000001', 1), ('PK00000002', '0010000000002', 3), ('PK00000002', '0010000000004', 7), ('PK00000003', 'PK00000001', 6);
INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Status, HandOver_Status, SalesOrder_Index) VALUES
  ('PK00000001', 'WD-PK-001', 1, 0, 'PK00000001'), ('PK00000002', 'WD-PK-002', 1, 0, 'PK00000002'), ('PK00000003', 'WD-PK-003', 1, 0, 'PK00000003'),
  ('PK00000004', 'WD-PK-004', 2, 0, 'PK00000002');
INSERT INTO tb_WithdrawItem (Withdraw_Index, Sku_Index, ItemStatus_Index, Location_Index, Qty, Picked_Qty) VALUES
  ('PK00000001', '0010000000001', '0010000000001', '0010000000001', 2, 0),
  ('PK00000001', '0010000000003', '0010000000001', '0010000000003', 5, 0),
  ('PK00000002', '0010000000002', '0010000000001', '0010000000002', 3, 0),
  ('PK00000002', '0010000000004', '0010000000001', '0010000000005', 4, 0),
  ('PK00000003', 'PK00000001', '0010000000001', '0010000000004', 6, 0),
  ('PK00000004', '0010000000001', '0010000000001', '0010000000001', 1, 1),
  ('PK00000004', '0010000000004', '0010000000001', '0010000000005', 3, 3);

-- ==== end picking, goods check ====

-- ==== loading, cross-dock ====
-- The lot and customer SO ref (ERP_Location) of each picked line (the withdrawal's DO/SO comes with the picking section).
ALTER TABLE tb_WithdrawItem ADD COLUMN PLot TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_WithdrawItem ADD COLUMN ERP_Location TEXT NOT NULL DEFAULT '';
-- Str2: the customer's SO ref printed on cross-dock TAGs; Vehicle_No: the plate that loads the order.
ALTER TABLE tb_SalesOrder ADD COLUMN Str2 TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_SalesOrder ADD COLUMN Vehicle_No TEXT NOT NULL DEFAULT '';
-- ms_SKU.IsControlAsset (sku section): 1 loaded by serial number, 0 by quantity, -1 not yet set up.
CREATE TABLE ms_Employee (Employee_Index TEXT PRIMARY KEY, Employee_name TEXT NOT NULL);
CREATE TABLE ms_Vehicle (Vehicle_Id TEXT PRIMARY KEY, Employee_Index TEXT NOT NULL);
-- Cartons loaded onto a withdrawal by TAG (Barcode = the whole TAG, GUID = its carton id).
CREATE TABLE tb_Loading (Loading_Index INTEGER PRIMARY KEY AUTOINCREMENT, Withdraw_Index TEXT NOT NULL, GUID TEXT NOT NULL,
  SO_No TEXT NOT NULL, Sku_Index TEXT NOT NULL, PLot TEXT NOT NULL, Qty REAL NOT NULL, Barcode TEXT NOT NULL);
-- Quantities (Serial_No '') and serial numbers loaded on sales-order lines.
CREATE TABLE tb_LoadingItem (LoadingItem_Index INTEGER PRIMARY KEY AUTOINCREMENT, SalesOrder_Index TEXT NOT NULL,
  SalesOrderItem_Index INTEGER NOT NULL, Sku_Index TEXT NOT NULL, Barcode TEXT NOT NULL DEFAULT '', Serial_No TEXT NOT NULL DEFAULT '', Qty REAL NOT NULL);
-- Cartons received by cross-dock and issued straight onto a vehicle.
CREATE TABLE tb_CrossDock (GUID TEXT PRIMARY KEY, SalesOrder_Index TEXT NOT NULL, Sku_Index TEXT NOT NULL, Vehicle_No TEXT NOT NULL,
  Withdraw_Index TEXT NOT NULL DEFAULT '');
CREATE VIEW VIEW_Vihicle AS SELECT v.Vehicle_Id, e.Employee_Index, e.Employee_name FROM ms_Vehicle v JOIN ms_Employee e ON e.Employee_Index = v.Employee_Index;
CREATE VIEW VIEW_LoadingCrossDock AS SELECT s.SalesOrder_Index, s.SalesOrder_No, s.Status, i.SalesOrderItem_Index, i.Sku_Index, k.Sku_Id,
  k.Str1 AS Sku_Name, k.Sku_Index AS Package_Index, i.Qty, CAST(IFNULL((SELECT SUM(wi.Qty) FROM tb_Withdraw w JOIN tb_WithdrawItem wi ON wi.Withdraw_Index = w.Withdraw_Index
  WHERE w.SalesOrder_Index = s.SalesOrder_Index AND wi.Sku_Index = i.Sku_Index AND w.Status = 3), 0) AS REAL) AS Qty_Withdraw
  FROM tb_SalesOrder s JOIN tb_SalesOrderItem i ON i.SalesOrder_Index = s.SalesOrder_Index JOIN ms_SKU k ON k.Sku_Index = i.Sku_Index;
-- Cartons received: in stock, or received by cross-dock.
CREATE VIEW VIEW_CheckStock_By_Condition AS SELECT Barcode_Ixlanor_Guid AS GUID, Sku_Index, Qty_Bal FROM tb_LocationBalance WHERE Barcode_Ixlanor_Guid <> ''
  UNION ALL SELECT GUID, Sku_Index, 0 FROM tb_CrossDock;

INSERT INTO ms_Employee VALUES ('LD00000001', 'สมศักดิ์ ขับดี'), ('LD00000002', 'วิชัย รักงาน');
INSERT INTO ms_Vehicle VALUES ('70LD01', 'LD00000001'), ('70LD02', 'LD00000002');
INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Barcode1, Qty_Per_Pallet, Unit_Width, Unit_Length, Unit_Height, Volume, Weight, IsControlAsset) VALUES
  ('LD00000001', 'LD-4001', 'โทรทัศน์ 40 นิ้ว', '8850000400011', 20, 100, 20, 60, 0.12, 9, 1),
  ('LD00000002', 'LD-4002', 'เครื่องฟอกอากาศ', '8850000400028', 0, 30, 30, 60, 0.054, 7, -1);
-- SO-LD0001 is loaded by carton TAG (WD-LD0001); SO-LD0002 and SO-LD0003 line by line; XD-LD0001/2 by cross-dock.
INSERT INTO tb_SalesOrder (SalesOrder_Index, SalesOrder_No, Customer_Index, Status, Str2) VALUES
  ('LD00000001', 'SO-LD0001', '0010000000001', 2, ''), ('LD00000002', 'SO-LD0002', '0010000000001', 2, ''),
  ('LD00000003', 'SO-LD0003', '0010000000002', 2, ''), ('LD00000004', 'XD-LD0001', '0010000000002', 2, 'XD-LD0001'),
  ('LD00000005', 'XD-LD0002', '0010000000001', 2, 'XD-LD0002');
INSERT INTO tb_SalesOrderItem (SalesOrder_Index, Sku_Index, Qty) VALUES
  ('LD00000001', '0010000000001', 8), ('LD00000001', '0010000000003', 10), ('LD00000002', '0010000000002', 5),
  ('LD00000002', 'LD00000001', 2), ('LD00000003', 'LD00000002', 1), ('LD00000004', '0010000000002', 12),
  ('LD00000004', '0010000000004', 20), ('LD00000005', '0010000000005', 6);
INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Status, HandOver_Status, SalesOrder_Index) VALUES
  ('LD00000001', 'WD-LD0001', 2, 1, 'LD00000001'), ('LD00000002', 'WD-LD0002', 2, 1, 'LD00000002'), ('LD00000003', 'WD-LD0003', 2, 1, 'LD00000003');
INSERT INTO tb_WithdrawItem (Withdraw_Index, Sku_Index, ItemStatus_Index, Location_Index, Qty, PLot, ERP_Location) VALUES
  ('LD00000001', '0010000000001', '0010000000001', '0010000000001', 8, 'L2601', 'SO-LD0001'),
  ('LD00000001', '0010000000003', '0010000000001', '0010000000003', 10, 'L2602', 'SO-LD0001'),
  ('LD00000002', '0010000000002', '0010000000001', '0010000000002', 5, 'L2601', 'SO-LD0002'),
  ('LD00000002', 'LD00000001', '0010000000001', '0010000000004', 2, '', 'SO-LD0002'),
  ('LD00000003', 'LD00000002', '0010000000001', '0010000000004', 1, '', 'SO-LD0003');
-- One TV of SO-LD0002 is already loaded. TAGs to scan (RecivedType|Pack|Reserve|So|plot|Ref1|Ref2|Sku_Index|Package_Index|Qty|Qty_Total|
-- Weight|Mfg|Exp|Barcode_No): 0|0|0|SO-LD0001|L2601|||0010000000001|0010000000001|4|4|220|01/01/2026|01/01/2031|LD-C0001 (and
-- LD-C0002), ...|SO-LD0001|L2602|||0010000000003|...|5|5|30|...|LD-C0003 (and LD-C0004); cross-dock:
-- 0|0|0|XD-LD0001||||0010000000002|0010000000001|6|6|240|01/01/2026|01/01/2031|LD-X0001 (and LD-X0002), ...|0010000000004|...|10|10|...|LD-X0003.
INSERT INTO tb_LoadingItem (SalesOrder_Index, SalesOrderItem_Index, Sku_Index, Barcode, Serial_No, Qty)
  SELECT 'LD00000002', SalesOrderItem_Index, Sku_Index, '8850000400011', 'TV40-0001', 1 FROM tb_SalesOrderItem WHERE SalesOrder_Index = 'LD00000002' AND Sku_Index = 'LD00000001';
-- ==== end loading, cross-dock ====
