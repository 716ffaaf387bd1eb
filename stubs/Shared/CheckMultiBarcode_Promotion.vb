' Stand-in for the WMS server (not the real one): True when the barcode is a SKU's Barcode1 or mapped
' to it (any SKU when pstrSku_Index is "").
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function CheckMultiBarcode_Promotion(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal pstrBarcode As String) As Boolean
        Return Scalar("SELECT 1 FROM ms_SKU s WHERE (? = '' OR s.Sku_Index = ?) AND " & SkuOfBarcode,
                      pstrSku_Index, pstrSku_Index, pstrBarcode, pstrBarcode) IsNot Nothing
    End Function
End Class
