' Stand-in for the WMS server (not the real one): the barcode-mapping rows of a barcode.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function ChkDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String) As DataSet
        Return Query("SELECT Map_ID, Sku_Index, Barcode FROM ms_BarcodeMapping WHERE Barcode = ?", pstr_barcode)
    End Function
End Class
