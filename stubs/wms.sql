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
INSERT INTO ms_DocumentType VALUES ('RL00000001', 5, 'ย้ายสินค้าภายในคลัง');
-- a pallet with an SO, tag RL00000001: 1|1|0|SO-RL01|L2603|R1|R2|0010000000005|0010000000005|20|20|240|01/03/2026|01/03/2028|RL00000001
INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, ERP_Location, Barcode_Ixlanor_Guid, Qty_Bal, Weight_Bal)
  VALUES ('0010000000006', '0010000000005', '0010000000001', '0010000000001', 'L2603', 'SO-RL01', 'RL00000001', 20, 240);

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

-- ==== end stock count ====

-- ==== picking, goods check ====

-- ==== end picking, goods check ====

-- ==== loading, cross-dock ====

-- ==== end loading, cross-dock ====
