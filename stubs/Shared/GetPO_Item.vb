' Stand-in for the WMS server (not the real one): the open lines of a purchase order (received less than
' ordered). OrderItem_Qty, the quantity to receive now, starts at the remainder; Received_Qty at 0.
' The stand-in keeps one package a SKU, its base unit, whose Package_Index is the Sku_Index.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetPO_Item(ByVal objsession As Session, ByVal pstrPO_Index As String) As DataSet
        Return Query("SELECT i.Sku_Index, s.Sku_Id, s.Sku_Index AS Package_Index, i.PurchaseOrder_Index, i.PurchaseOrderItem_Index, i.Ref_No1, " &
                     "i.Ref_No2, i.WareHouse_Code, s.Str1, i.Total_Qty, i.Total_Received_Qty, CAST(0 AS REAL) AS Received_Qty, " &
                     "CAST(i.Total_Qty - i.Total_Received_Qty AS REAL) AS OrderItem_Qty, s.Weight, s.Volume, s.Qty_Per_Pallet " &
                     "FROM tb_PurchaseOrderItem i JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index " &
                     "WHERE i.PurchaseOrder_Index = ? AND i.Total_Received_Qty < i.Total_Qty ORDER BY i.PurchaseOrderItem_Index", pstrPO_Index)
    End Function
End Class
