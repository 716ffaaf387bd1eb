' Stand-in for the WMS server (not the real one): SKUs to choose from; pstrSKU_Index is a WHERE
' fragment (AND Sku_Index IN (...)).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function Loading_Sku_Picking(ByVal objsession As Session, ByVal pstrSKU_Index As String) As DataSet
        Return Query("SELECT Sku_Id, Str1, Sku_Index FROM ms_SKU WHERE 1 = 1 " & pstrSKU_Index & " ORDER BY Sku_Id")
    End Function
End Class
