' Stand-in for the WMS server (not the real one): the SKU of a scanned barcode, its own Barcode1 or
' one mapped to it.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetSKU_ItemByBarcodeMapping(ByVal objsession As Session, ByVal pstr_barcode As String) As DataSet
        Return Query("SELECT Sku_Index, Sku_Id, Str1 AS Sku_Name, Barcode1 FROM ms_SKU s WHERE " & SkuOfBarcode, pstr_barcode, pstr_barcode)
    End Function
End Class
