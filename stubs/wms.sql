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

-- ==== documents that the menus count ====
CREATE TABLE tb_Order (Order_Index TEXT PRIMARY KEY, Order_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1);
CREATE TABLE tb_OrderItem (OrderItem_Index INTEGER PRIMARY KEY AUTOINCREMENT, Order_Index TEXT NOT NULL, Sku_Index TEXT NOT NULL,
  ItemStatus_Index TEXT NOT NULL, Total_Qty REAL NOT NULL DEFAULT 0, Putaway_Qty REAL NOT NULL DEFAULT 0);
-- Status: 1 waits for picking, 2 picked, 3 loaded; HandOver_Status: 0 waits for the goods check once picked, 1 checked
CREATE TABLE tb_Withdraw (Withdraw_Index TEXT PRIMARY KEY, Withdraw_No TEXT NOT NULL, Status INTEGER NOT NULL DEFAULT 1,
  HandOver_Status INTEGER NOT NULL DEFAULT 0);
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

-- ==== end loading, cross-dock ====
