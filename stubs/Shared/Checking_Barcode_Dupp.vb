' Stand-in for the WMS server (not the real one): one row per SKU that a scanned text names, as its
' Barcode1, its Sku_Id or a barcode mapped to it (ms_BarcodeMapping).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function Checking_Barcode_Dupp(ByVal objsession As Session, ByVal pstrBarcode As String) As DataSet
        Return Query("SELECT Sku_Index FROM ms_SKU s WHERE s.Sku_Id = ? OR " & SkuOfBarcode & " ORDER BY Sku_Id", pstrBarcode, pstrBarcode, pstrBarcode)
    End Function
End Class
