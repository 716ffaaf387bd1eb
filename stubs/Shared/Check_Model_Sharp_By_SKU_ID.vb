' Stand-in for the WMS server (not the real one): whether a model cut from a barcode is an SKU's Sku_Id.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function Check_Model_Sharp_By_SKU_ID(ByVal objsession As Session, ByVal pstrSKU_ID As String) As Boolean
        Return Scalar("SELECT 1 FROM ms_SKU WHERE Sku_Id = ?", pstrSKU_ID) IsNot Nothing
    End Function
End Class
