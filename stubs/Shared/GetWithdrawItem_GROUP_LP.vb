' Stand-in for the WMS server (not the real one): a withdraw document found by its number, its lines
' per SKU, item status and location. Status: 1 to pick, 5 picked and waiting for the goods check,
' 2 done. Barcode1 is the SKU's Barcode1, or else the first barcode mapped to it.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetWithdrawItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String) As DataSet
        Return Query("SELECT w.Withdraw_No, w.Withdraw_Index, CASE WHEN w.Status = 1 THEN 1 WHEN w.Status = 2 AND w.HandOver_Status = 0 THEN 5 " &
                     "ELSE 2 END AS Status, s.Sku_Index, s.Sku_Id, s.Str1 AS Sku_Des, COALESCE(st.Description, '') AS StaDes, " & SkuBarcode &
                     " AS Barcode1, COALESCE(l.Location_Alias, '') AS Location_Alias, TOTAL(i.Qty) AS Qty_WithLocation, " &
                     "CASE WHEN MIN(i.Picked_Qty >= i.Qty) = 1 THEN 'OK.' ELSE 'รอเบิก' END AS Withdrawitem_Status_Des FROM tb_Withdraw w " &
                     "JOIN tb_WithdrawItem i ON i.Withdraw_Index = w.Withdraw_Index JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index " &
                     "LEFT JOIN ms_ItemStatus st ON st.ItemStatus_Index = i.ItemStatus_Index LEFT JOIN ms_Location l ON l.Location_Index = i.Location_Index " &
                     "WHERE w.Withdraw_No = ? GROUP BY i.Sku_Index, i.ItemStatus_Index, i.Location_Index ORDER BY s.Sku_Id, Location_Alias", pstrWithdraw_No)
    End Function
End Class
