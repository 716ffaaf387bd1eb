' Stand-in for the WMS server (not the real one): the barcodes mapped to a SKU (all when the barcode is "").
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String, ByVal pstr_sku_index As String) As DataSet
        Return Query("SELECT Map_ID, Barcode FROM ms_BarcodeMapping WHERE Sku_Index = ? AND (? = '' OR Barcode = ?) ORDER BY Map_ID",
                     pstr_sku_index, pstr_barcode, pstr_barcode)
    End Function
End Class
