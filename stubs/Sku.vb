' Stand-in for the WMS server (not the real one): SKU search and details for LP_frmSKU_Main and
' LP_frmSKU_Edit, the SKUs of a location for LP_frmMapping_Barcode_LP, and a SKU's mapped barcodes.
Imports WmsStandIn.WebReference

Partial Public Class Service
    ' The columns that LP_frmSKU_Main shows and hands to LP_frmSKU_Edit; IsBarcode marks a SKU that has a barcode.
    Private Const SkuRow As String = "SELECT s.Sku_Index, s.Sku_Id, s.Str1, s.Barcode1, s.Qty_Per_Pallet, s.Weight, s.Unit_Width, " &
        "s.Unit_Length, s.Unit_Height, s.Volume, CASE WHEN s.Barcode1 <> '' OR EXISTS (SELECT 1 FROM ms_BarcodeMapping m " &
        "WHERE m.Sku_Index = s.Sku_Index) THEN 'Y' ELSE '' END AS IsBarcode FROM ms_SKU s "
    ' The SKU (alias s) that a barcode names, as its Barcode1 or a barcode mapped to it: pass the barcode twice.
    Private Const SkuOfBarcode As String = "(s.Barcode1 = ? OR s.Sku_Index IN (SELECT Sku_Index FROM ms_BarcodeMapping WHERE Barcode = ?))"

    Public Function GetSKU_By_SKU_ID_Like_Search(ByVal objsession As Session, ByVal pstrSKU_ID As String) As DataSet
        Return Query(SkuRow & "WHERE s.Sku_Id LIKE '%' || ? || '%' ORDER BY s.Sku_Id", pstrSKU_ID)
    End Function

    ' The SKUs on a receipt's lines; an empty barcode lists them all.
    Public Function GetSKU_By_Barcode_Order(ByVal objsession As Session, ByVal psrtOrder_Index As String, ByVal psrtBarcode As String) As DataSet
        Return Query(SkuRow & "WHERE s.Sku_Index IN (SELECT Sku_Index FROM tb_OrderItem WHERE Order_Index = ?) AND (? = '' OR " & SkuOfBarcode & ") ORDER BY s.Sku_Id",
                     psrtOrder_Index, psrtBarcode, psrtBarcode, psrtBarcode)
    End Function

    Public Function GetSkuDetail(ByVal objsession As Session, ByVal pstrSku_Index As String) As DataSet
        Return Query("SELECT Sku_Id, Str1, Qty_Per_Pallet, Unit_Width, Unit_Length, Unit_Height, Volume AS Unit_Volume, " &
                     "Weight AS UnitWeight_Index, IsControlAsset, IsControlPack FROM ms_SKU WHERE Sku_Index = ?", pstrSku_Index)
    End Function

    ' Sku_Id comes first: LP_frmMapping_Barcode_LP finds the chosen row by the grid's column 0.
    Public Function GetSku_By_Location(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As DataSet
        Return Query("SELECT s.Sku_Id, s.Sku_Index, SUM(b.ReserveQty) AS ReserveQty FROM tb_LocationBalance b " &
                     "JOIN ms_Location l ON l.Location_Index = b.Location_Index JOIN ms_SKU s ON s.Sku_Index = b.Sku_Index " &
                     "WHERE l.Location_Alias = ? AND b.Qty_Bal > 0 GROUP BY s.Sku_Index ORDER BY s.Sku_Id", pstrLocation_Alias)
    End Function

    Public Function DeleteBarcodeMapping(ByVal objsession As Session, ByVal pint_Map_ID As Integer) As Boolean
        Return Exec("DELETE FROM ms_BarcodeMapping WHERE Map_ID = ?", pint_Map_ID) > 0
    End Function
End Class
