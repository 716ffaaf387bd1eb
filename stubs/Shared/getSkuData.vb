' Stand-in for the WMS server (not the real one): SKU master rows by a WHERE fragment (AND ...).
' The stand-in keeps one package a SKU, its base unit, whose Package_Index is the Sku_Index (Ratio 1).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function getSkuData(ByVal objsession As Session, ByVal strwhere As String) As DataSet
        Return Query("SELECT * FROM (SELECT Sku_Index, Sku_Id, Str1 AS Sku_Name_TH, Sku_Index AS Package_Index, CAST(1 AS REAL) AS Ratio " &
                     "FROM ms_SKU) WHERE 1 = 1 " & strwhere)
    End Function
End Class
