' Stand-in for the WMS server (not the real one): cross-dock loading, a carton received and issued
' straight onto a vehicle against its sales order (frmLoadingCrossDock).
Imports WmsStandIn.WebReference

Partial Public Class Service

    ' The screen names a table or view (VIEW_LoadingCrossDock, VIEW_Vihicle, tb_SalesOrder,
    ' VIEW_CheckStock_By_Condition) and a WHERE fragment, run as sent.
    Public Function GetDataTableFromDB(ByVal objsession As Session, ByVal TableName As String, ByVal FieldSelect As String, ByVal strWhere As String) As DataSet
        Return Query("SELECT " & FieldSelect & " FROM " & TableName & " WHERE " & strWhere)
    End Function

    ' The sales-order line of pDs (the order's lines as listed) that the carton's SKU belongs to.
    Private Shared Function CrossDockLine(ByVal pDs As DataSet, ByVal Sku_Index As String) As DataRow
        Return pDs.Tables(0).Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r("Sku_Index").ToString() = Sku_Index)
    End Function

    ' Records the carton as received by cross-dock, against the order, for the vehicle.
    Public Function Insert_OrderIxlanor(ByVal objsession As Session, ByVal pDs As DataSet, ByVal GUID As String, ByVal Sku_Index As String, ByVal Vehicle_No As String) As Boolean
        Dim line As DataRow = CrossDockLine(pDs, Sku_Index)
        If line Is Nothing OrElse Scalar("SELECT 1 FROM VIEW_CheckStock_By_Condition WHERE GUID = ?", GUID) IsNot Nothing Then Return False
        Exec("INSERT INTO tb_CrossDock (GUID, SalesOrder_Index, Sku_Index, Vehicle_No) VALUES (?, ?, ?, ?)", GUID, line("SalesOrder_Index"), Sku_Index, Vehicle_No)
        Return True
    End Function

    ' A withdrawal of the carton's quantity for the order line; returns its index.
    Public Function InsertData_tb_Withdraw(ByVal objsession As Session, ByVal pDs As DataSet, ByVal GUID As String, ByVal Total_Qty As Double, ByVal Sku_Index As String) As String
        Dim line As DataRow = CrossDockLine(pDs, Sku_Index)
        If line Is Nothing Then Return ""
        Dim n As String = Scalar("SELECT printf('%05d', COUNT(*) + 1) FROM tb_Withdraw WHERE Withdraw_Index LIKE 'LDX%'").ToString()
        Exec("INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Status, HandOver_Status, SalesOrder_Index) VALUES (?, ?, 2, 1, ?)", "LDX" & n, "WXD-" & n, line("SalesOrder_Index"))
        Exec("INSERT INTO tb_WithdrawItem (Withdraw_Index, Sku_Index, ItemStatus_Index, Qty, ERP_Location) SELECT ?, ?, " & FirstItemStatus & ", ?, Str2 " &
             "FROM tb_SalesOrder WHERE SalesOrder_Index = ?", "LDX" & n, Sku_Index, Total_Qty, line("SalesOrder_Index"))
        Exec("UPDATE tb_CrossDock SET Withdraw_Index = ? WHERE GUID = ?", "LDX" & n, GUID)
        Return "LDX" & n
    End Function

    ' The carton is on the vehicle: the withdrawal counts as issued (Qty_Withdraw).
    Public Function ConfirmWithdraw_Ixlanor(ByVal objsession As Session, ByVal Withdraw_Index As String) As Boolean
        Return Exec("UPDATE tb_Withdraw SET Status = 3 WHERE Withdraw_Index = ? AND Status = 2", Withdraw_Index) > 0
    End Function

    ' Closes out the order: it leaves the orders open for cross-dock (Status 2).
    Public Function Update_tb_SalesOrder(ByVal objsession As Session, ByVal SalesOrder_Index As String) As Boolean
        Return Exec("UPDATE tb_SalesOrder SET Status = 3 WHERE SalesOrder_Index = ? AND Status = 2", SalesOrder_Index) > 0
    End Function
End Class
