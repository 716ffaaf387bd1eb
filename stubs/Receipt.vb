' Stand-in for the WMS server (not the real one): receiving by purchase order and on deposit. A receipt
' is a tb_Order header with tb_OrderItem lines; its lines wait for putaway until Putaway_Qty reaches Total_Qty.
Imports WmsStandIn.WebReference

Partial Public Class Service

    Public Function GetServerDate(ByVal objsession As Session) As String
        Return CStr(Scalar("SELECT datetime('now', 'localtime')"))
    End Function

    Public Function GetDefaultCustomer(ByVal objsession As Session) As DataSet
        Return Query("SELECT Customer_Index FROM ms_Customer WHERE Customer_Index = (SELECT Config_Value FROM ms_Config WHERE Config_Key = ?)", "DEFAULT_CUSTOMER")
    End Function

    Public Function GetReason(ByVal objsession As Session) As DataSet
        Return Query("SELECT QCReason_Index, Description FROM ms_QCReason ORDER BY QCReason_Index")
    End Function

    ' Process 10 = purchase orders.
    Public Function GetPO_DocType(ByVal objsession As Session) As DataSet
        Return Query("SELECT DocumentType_Index, Description FROM ms_DocumentType WHERE Process_Id = 10 ORDER BY DocumentType_Index")
    End Function

    ' The POs of a type whose number holds the typed text and that still have something to receive.
    Public Function GetPO_NO(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String) As DataSet
        Return OpenPOs("PurchaseOrder_No", pstrPO_NO, pstrDocType_index)
    End Function

    Public Function GetPO_By_PO_LP(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String) As DataSet
        Return OpenPOs("PO_No_LP", pstrPO_NO, pstrDocType_index)
    End Function

    Private Function OpenPOs(ByVal numberColumn As String, ByVal text As String, ByVal docType As String) As DataSet
        Return Query("SELECT p.PurchaseOrder_Index, p.PurchaseOrder_No, p.PO_No_LP, p.Doc_Ref, p.Remark, IFNULL(s.Supplier_Name, '') AS Supplier_Name, " &
                     "CAST(SUM(i.Total_Qty - i.Total_Received_Qty) AS REAL) AS Sum_Qty FROM tb_PurchaseOrder p " &
                     "JOIN tb_PurchaseOrderItem i ON i.PurchaseOrder_Index = p.PurchaseOrder_Index LEFT JOIN ms_Supplier s ON s.Supplier_Index = p.Supplier_Index " &
                     "WHERE p.DocumentType_Index = ? AND p." & numberColumn & " LIKE '%' || ? || '%' " &
                     "GROUP BY p.PurchaseOrder_Index HAVING SUM(i.Total_Qty - i.Total_Received_Qty) > 0 ORDER BY p.PurchaseOrder_No", docType, text)
    End Function

    Public Function getItemStatusReceipt_DocumentType(ByVal objsession As Session, ByVal pstrDocumenttype_index As String) As DataSet
        Return Query("SELECT s.ItemStatus_Index, s.Description FROM ms_DocumentType_ItemStatus d JOIN ms_ItemStatus s ON s.ItemStatus_Index = d.ItemStatus_Index " &
                     "WHERE d.DocumentType_Index = ? ORDER BY s.ItemStatus_Id", pstrDocumenttype_index)
    End Function

    Public Function getDefaultItemStatusByDocumentType_Index(ByVal objsession As Session, ByVal pstrDocumenttype_index As String) As String
        Return CStr(If(Scalar("SELECT ItemStatus_Index FROM ms_DocumentType_ItemStatus WHERE DocumentType_Index = ? AND IsDefault", pstrDocumenttype_index), ""))
    End Function

    ' A new receipt header; pstrOrder_No "" gets a generated number. Returns {Order_Index, Order_No}.
    Public Function InsertOrderHeader_Sharp(ByVal objsession As Session, ByVal pstrDocType As String, ByVal pstrSupplier_Index As String, ByVal pstrOrder_No As String,
                                            ByVal pstrCustomer_Index As String, ByVal pDateOrderDate As Date, ByVal pstrRef_No1 As String, ByVal pstrPO_No As String,
                                            ByVal pstrComment As String) As String()
        Dim n As Long = CLng(Scalar("SELECT IFNULL(MAX(CAST(SUBSTR(Order_Index, 3) AS INTEGER)), 0) + 1 FROM tb_Order WHERE Order_Index LIKE 'RC%'"))
        Dim index As String = "RC" & n.ToString("00000000")
        Dim no As String = If(pstrOrder_No = "", "GR" & pDateOrderDate.ToString("yyMM", Globalization.CultureInfo.InvariantCulture) & "-" & n.ToString("0000"), pstrOrder_No)
        Exec("INSERT INTO tb_Order (Order_Index, Order_No, DocumentType_Index, Customer_Index, Order_Date, Ref_No1, PO_No, Comment) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
             index, no, pstrDocType, pstrCustomer_Index, pDateOrderDate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture), pstrRef_No1, pstrPO_No, pstrComment)
        Return {index, no}
    End Function

    ' One receipt line a row with a quantity; a row from a PO line adds its quantity to what that line has received.
    Public Function InsertOrderItem_Sharp(ByVal objsession As Session, ByVal podsOrderItem As DataSet, ByVal pboolIsSerial As Boolean, ByVal pboonIsReturn As Boolean) As String
        For Each r As DataRow In podsOrderItem.Tables(0).Rows
            Dim qty As Double = CDbl(r("Qty"))
            If qty <= 0 Then Continue For
            Exec("INSERT INTO tb_OrderItem (Order_Index, Sku_Index, ItemStatus_Index, Total_Qty, PLot) VALUES (?, ?, ?, ?, ?)",
                 r("Order_Index").ToString(), r("SKU_Index").ToString(), r("ItemStatus_Index").ToString(), qty, r("Plot").ToString())
            Exec("UPDATE tb_PurchaseOrderItem SET Total_Received_Qty = Total_Received_Qty + ? WHERE PurchaseOrderItem_Index = ?", qty, r("POItem_Index").ToString())
        Next
        Return ""
    End Function

    Public Function GetOrderItemList(ByVal objsession As Session, ByVal pOrder_Index As String) As DataSet
        Return Query("SELECT s.Sku_Id, s.Str1 AS SKU_Description, st.Description AS ItemStatus_Description, i.Total_Qty AS Qty, i.PLot " &
                     "FROM tb_OrderItem i JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index JOIN ms_ItemStatus st ON st.ItemStatus_Index = i.ItemStatus_Index " &
                     "WHERE i.Order_Index = ? ORDER BY i.OrderItem_Index", pOrder_Index)
    End Function

    ' Discards a receipt header that holds no line; a receipt with lines stays.
    Public Function Delete_Order_Sharp(ByVal objsession As Session, ByVal pstrOrder_Index As String) As Boolean
        Return Exec("DELETE FROM tb_Order WHERE Order_Index = ? AND NOT EXISTS (SELECT 1 FROM tb_OrderItem WHERE Order_Index = ?)", pstrOrder_Index, pstrOrder_Index) > 0
    End Function

    ' TypeLog 3 = receiving started, 4 = receiving confirmed.
    Public Sub Insert_Log_Start_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String)
        Audit(objsession, 3, "เริ่มรับสินค้า", pstrOrder_Index, pstrOrder_No)
    End Sub

    Public Sub Insert_Log_Confirm_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String)
        Audit(objsession, 4, "ยืนยันการรับสินค้า", pstrOrder_Index, pstrOrder_No)
    End Sub
End Class
