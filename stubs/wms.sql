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
CREATE TABLE tb_Order (Order_Index TEXT PRIMARY KEY, Order_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1);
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

-- ==== end sku ====

-- ==== receipt ====

-- ==== end receipt ====

-- ==== putaway, stock check ====

-- ==== end putaway, stock check ====

-- ==== relocation, transfer orders ====

-- ==== end relocation, transfer orders ====

-- ==== stock count ====

-- ==== end stock count ====

-- ==== picking, goods check ====

-- ==== end picking, goods check ====

-- ==== loading, cross-dock ====
-- The DO/SO a withdrawal was picked for, and the lot and customer SO ref (ERP_Location) of each picked line.
ALTER TABLE tb_Withdraw ADD COLUMN SalesOrder_Index TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_WithdrawItem ADD COLUMN PLot TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_WithdrawItem ADD COLUMN ERP_Location TEXT NOT NULL DEFAULT '';
-- Str2: the customer's SO ref printed on cross-dock TAGs; Vehicle_No: the plate that loads the order.
ALTER TABLE tb_SalesOrder ADD COLUMN Str2 TEXT NOT NULL DEFAULT '';
ALTER TABLE tb_SalesOrder ADD COLUMN Vehicle_No TEXT NOT NULL DEFAULT '';
-- The sku section's two columns (written by the shared UpdateSKU): drop these two lines once it is merged.
-- IsControlAsset: 1 loaded by serial number, 0 by quantity, -1 not yet set up.
ALTER TABLE ms_SKU ADD COLUMN IsControlAsset BOOLEAN NOT NULL DEFAULT 0;
ALTER TABLE ms_SKU ADD COLUMN IsControlPack BOOLEAN NOT NULL DEFAULT 0;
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
  k.Str1 AS Sku_Name, '' AS Package_Index, i.Qty, CAST(IFNULL((SELECT SUM(wi.Qty) FROM tb_Withdraw w JOIN tb_WithdrawItem wi ON wi.Withdraw_Index = w.Withdraw_Index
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
