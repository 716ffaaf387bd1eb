' Stand-in for the WMS server (not the real one): maps a barcode to a SKU; a pair already mapped is
' left as it is.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Sub InsertBarcodeMapping(ByVal objsession As Session, ByVal pstr_sku_index As String, ByVal pstr_barcode As String)
        Exec("INSERT INTO ms_BarcodeMapping (Sku_Index, Barcode) SELECT ?, ? " &
             "WHERE NOT EXISTS (SELECT 1 FROM ms_BarcodeMapping WHERE Sku_Index = ? AND Barcode = ?)",
             pstr_sku_index, pstr_barcode, pstr_sku_index, pstr_barcode)
    End Sub
End Class
