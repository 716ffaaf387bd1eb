' Stand-in for the WMS server (not the real one): putaway of received goods (tb_Order/tb_OrderItem into
' tb_LocationBalance) and the stock check by pallet tag, SKU or location.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Private Const RemainOrders As String = "SELECT o.Order_Index, o.Order_No, o.Ref_No1 FROM tb_Order o JOIN tb_OrderItem i ON i.Order_Index = o.Order_Index "

    ' The receipts with goods still to put away.
    Public Function GetPutaway_Remain_All(ByVal objsession As Session) As DataSet
        Return Query(RemainOrders & "GROUP BY o.Order_Index HAVING SUM(i.Total_Qty) > SUM(i.Putaway_Qty) ORDER BY o.Order_No")
    End Function

    Public Function GetPutaway_Remain_Order_No_LP(ByVal objsession As Session, ByVal pstrOrder_No As String) As DataSet
        Return Query(RemainOrders & "WHERE o.Order_No = ? GROUP BY o.Order_Index HAVING SUM(i.Total_Qty) > SUM(i.Putaway_Qty)", pstrOrder_No)
    End Function

    ' pstrBarcode is an IN-list of SKU indexes, e.g. ('a','b'), run as sent.
    Public Function GetPutaway_Remain_MapBarcode_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String) As DataSet
        Return Query("SELECT s.Sku_Index AS SKU_Index, s.Sku_Id AS SKU_ID, s.Str1 AS SKU_Name, SUM(i.Total_Qty) AS Total_Qty, SUM(i.Putaway_Qty) AS Putaway_Qty " &
                     "FROM tb_OrderItem i JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index WHERE i.Order_Index = ? AND i.Sku_Index IN " & pstrBarcode &
                     " GROUP BY s.Sku_Index HAVING SUM(i.Total_Qty) > SUM(i.Putaway_Qty) ORDER BY s.Sku_Id", pstrOrder_Index)
    End Function

    ' One row per item status of the SKU that still has goods to put away.
    Public Function GetPutaway_Remain_ItemStatus_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String) As DataSet
        Return Query("SELECT o.Order_Index, s.Sku_Index AS SKU_Index, s.Sku_Id AS SKU_ID, s.Str1 AS SKU_Name, st.ItemStatus_Index, st.Description AS ItemStatus_Des, " &
                     "SUM(i.Total_Qty) AS Total_Qty, SUM(i.Putaway_Qty) AS Putaway_Qty, s.Qty_Per_Pallet, o.Customer_Index, '' AS ProductType_Index, o.DocumentType_Index " &
                     "FROM tb_OrderItem i JOIN tb_Order o ON o.Order_Index = i.Order_Index JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index " &
                     "JOIN ms_ItemStatus st ON st.ItemStatus_Index = i.ItemStatus_Index WHERE i.Order_Index = ? AND i.Sku_Index = ? " &
                     "GROUP BY st.ItemStatus_Index HAVING SUM(i.Total_Qty) > SUM(i.Putaway_Qty) ORDER BY st.ItemStatus_Id", pstrOrder_Index, pstrSKU_Index)
    End Function

    ' The client has doubled the quotes of the alias.
    Public Function GetPutawayLocation(ByVal objsession As Session, ByVal pStrLocationAlias As String) As DataSet
        Return Query("SELECT Location_Index, Location_Alias FROM ms_Location WHERE Location_Alias = ?", pStrLocationAlias.Replace("''", "'"))
    End Function

    ' The location that last took this SKU in this status and still holds it.
    Public Function SuggestPutAwayLastLoc(ByVal objsession As Session, ByVal pSKU_Index As String, ByVal pItemStatus_Index As String) As String
        Return CStr(If(Scalar("SELECT l.Location_Alias FROM tb_LocationBalance b JOIN ms_Location l ON l.Location_Index = b.Location_Index " &
                              "WHERE b.Sku_Index = ? AND b.ItemStatus_Index = ? AND b.Qty_Bal > 0 ORDER BY b.LocationBalance_Index DESC LIMIT 1",
                              pSKU_Index, pItemStatus_Index), ""))
    End Function

    ' The first empty location.
    Public Function AutoPutAway_SingleLocation(ByVal objsession As Session, ByVal Tag_No As String, ByVal Customer_Index As String, ByVal ProductType_Index As String,
            ByVal desDocumentType_Index As String, ByVal desItemStatus_Index As String, ByVal Plot As String, ByVal dblQty As Double, ByVal dblWeight As Double,
            ByVal dblVolume As Double, ByVal IsReDraw As Boolean, ByVal OldLocation_Alias As String, ByVal IsLoading As Boolean, ByVal SKU_Index As String) As String
        Return CStr(If(Scalar("SELECT Location_Alias FROM ms_Location l WHERE NOT EXISTS (SELECT 1 FROM tb_LocationBalance b " &
                              "WHERE b.Location_Index = l.Location_Index AND b.Qty_Bal > 0) ORDER BY Location_Alias LIMIT 1"), ""))
    End Function

    ' Puts the quantity of the receipt's SKU and status at the location: the receipt lines take it in order
    ' and the balance of the receipt's owner there grows. More than is left to put away is refused.
    Public Function SavePutaway_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal pstrItemStatus_Index As String,
            ByVal pstrSugguestLocation_Index As String, ByVal pstrSugguestLocation_Alias As String, ByVal pstrLocation_Index As String,
            ByVal pstrLocation_Alias As String, ByVal pdblTotal_Qty As Double) As String
        Dim lines As DataTable = Query("SELECT OrderItem_Index, Total_Qty - Putaway_Qty AS Remain FROM tb_OrderItem WHERE Order_Index = ? AND Sku_Index = ? " &
                                       "AND ItemStatus_Index = ? AND Total_Qty > Putaway_Qty ORDER BY OrderItem_Index", pstrOrder_Index, pstrSKU_Index, pstrItemStatus_Index).Tables(0)
        If pdblTotal_Qty > CDbl(If(lines.Compute("SUM(Remain)", ""), 0)) Then Throw New Exception("จำนวนเกินยอดค้างจัดเก็บ")
        Dim left As Double = pdblTotal_Qty
        For Each r As DataRow In lines.Rows
            Dim q As Double = Math.Min(left, CDbl(r("Remain")))
            Exec("UPDATE tb_OrderItem SET Putaway_Qty = Putaway_Qty + ? WHERE OrderItem_Index = ?", q, r("OrderItem_Index"))
            left -= q
        Next
        Dim customer As String = CStr(Scalar("SELECT Customer_Index FROM tb_Order WHERE Order_Index = ?", pstrOrder_Index))
        Dim weight As Double = pdblTotal_Qty * CDbl(Scalar("SELECT Weight FROM ms_SKU WHERE Sku_Index = ?", pstrSKU_Index))
        If Exec("UPDATE tb_LocationBalance SET Qty_Bal = Qty_Bal + ?, Weight_Bal = Weight_Bal + ? WHERE Location_Index = ? AND Sku_Index = ? " &
                "AND ItemStatus_Index = ? AND Customer_Index = ? AND PLot = '' AND ERP_Location = '' AND Barcode_Ixlanor_Guid = ''",
                pdblTotal_Qty, weight, pstrLocation_Index, pstrSKU_Index, pstrItemStatus_Index, customer) = 0 Then
            Exec("INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, Qty_Bal, Weight_Bal) VALUES (?, ?, ?, ?, ?, ?)",
                 pstrLocation_Index, pstrSKU_Index, pstrItemStatus_Index, customer, pdblTotal_Qty, weight)
        End If
        Return ""
    End Function

    ' The number of the receipt's lines with goods still to put away.
    Public Function CheckPutawayComplete(ByVal objsession As Session, ByVal pOrder_Index As String) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM tb_OrderItem WHERE Order_Index = ? AND Total_Qty > Putaway_Qty", pOrder_Index))
    End Function

    ' pstrWhere is a fragment on barcode_ixlanor_guid (the pallet tag) or sku_index, run as sent.
    Public Function GetBalanceByBarcodeIxlanor(ByVal objsession As Session, ByVal pstrWhere As String) As DataSet
        Return Query("SELECT Location_Alias, ItemStatus_ID, Qty_Bal, ReserveQty, SKU_ID, str1, Qty_For_Use FROM (SELECT l.Location_Alias, st.ItemStatus_Id AS ItemStatus_ID, " &
                     "b.Qty_Bal, b.ReserveQty, s.Sku_Id AS SKU_ID, s.Str1 AS str1, b.Qty_Bal - b.ReserveQty AS Qty_For_Use, b.Sku_Index, b.Barcode_Ixlanor_Guid " &
                     "FROM tb_LocationBalance b JOIN ms_Location l ON l.Location_Index = b.Location_Index JOIN ms_SKU s ON s.Sku_Index = b.Sku_Index " &
                     "JOIN ms_ItemStatus st ON st.ItemStatus_Index = b.ItemStatus_Index WHERE b.Qty_Bal > 0) WHERE 1 = 1 " & pstrWhere & " ORDER BY Location_Alias")
    End Function

    Public Function CheckStock_By_Location_SKU(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As DataSet
        Return Query("SELECT s.Sku_Id AS SKU_ID, b.Qty_Bal, b.ReserveQty, st.ItemStatus_Id AS ItemStatus_ID, l.Location_Alias, b.Qty_Bal - b.ReserveQty AS Qty_For_Use " &
                     "FROM tb_LocationBalance b JOIN ms_Location l ON l.Location_Index = b.Location_Index JOIN ms_SKU s ON s.Sku_Index = b.Sku_Index " &
                     "JOIN ms_ItemStatus st ON st.ItemStatus_Index = b.ItemStatus_Index WHERE l.Location_Alias = ? AND b.Qty_Bal > 0 ORDER BY s.Sku_Id", pstrLocation_Alias)
    End Function
End Class
