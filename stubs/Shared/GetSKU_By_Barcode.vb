' Stand-in for the WMS server (not the real one): the SKUs that a scanned barcode names, as their
' Barcode1 or as a barcode mapped to them (ms_BarcodeMapping).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetSKU_By_Barcode(ByVal objsession As Session, ByVal pstrBarcode As String) As DataSet
        Return Query("SELECT s.Sku_Index, s.Sku_Id, s.Str1, s.Barcode1, s.Qty_Per_Pallet, s.Weight, s.Unit_Width, s.Unit_Length, " &
                     "s.Unit_Height, s.Volume, s.Sku_Index AS Package_Index, 'Y' AS IsBarcode FROM ms_SKU s WHERE " & SkuOfBarcode &
                     " ORDER BY s.Sku_Id", pstrBarcode, pstrBarcode)
    End Function
End Class
