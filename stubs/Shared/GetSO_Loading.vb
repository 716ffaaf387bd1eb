' Stand-in for the WMS server (not the real one): the picked withdrawals waiting to be loaded
' (tb_Withdraw Status 2), one row each with its DO/SO and totals; strWhere is a fragment (" And ...")
' on Withdraw_No or SalesOrder_No, run as sent.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetSO_Loading(ByVal objsession As Session, ByVal strWhere As String) As DataSet
        Return Query("SELECT * FROM (SELECT w.Withdraw_Index, w.Withdraw_No, w.SalesOrder_Index, IFNULL(s.SalesOrder_No, '') AS SalesOrder_No, " &
                     "CAST(SUM(i.Qty) AS REAL) AS Qty, ROUND(SUM(i.Qty * k.Volume), 3) AS Volume, ROUND(SUM(i.Qty * k.Weight), 2) AS Weight " &
                     "FROM tb_Withdraw w JOIN tb_WithdrawItem i ON i.Withdraw_Index = w.Withdraw_Index JOIN ms_SKU k ON k.Sku_Index = i.Sku_Index " &
                     "LEFT JOIN tb_SalesOrder s ON s.SalesOrder_Index = w.SalesOrder_Index WHERE w.Status = 2 GROUP BY w.Withdraw_Index) " &
                     "WHERE 1 = 1 " & strWhere & " ORDER BY Withdraw_No")
    End Function
End Class
