' Stand-in for the WMS server (not the real one): loading picked withdrawals onto vehicles, by carton
' TAG (frmLoadingDetail) or line by line with serial numbers (LP_frmLoadingDetail and its dialogs).
Imports WmsStandIn.WebReference

Partial Public Class Service

    ' ---- by carton TAG ----
    Public Function getLoadingItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal SalesOrder_No As String) As DataSet
        Return Query("SELECT i.Sku_Index, k.Sku_Id, i.PLot, i.ERP_Location, CAST(SUM(i.Qty) AS REAL) AS Total_Qty_WithDraw, " &
                     "CAST(IFNULL((SELECT SUM(l.Qty) FROM tb_Loading l WHERE l.Withdraw_Index = i.Withdraw_Index AND l.Sku_Index = i.Sku_Index " &
                     "AND l.PLot = i.PLot AND l.SO_No = i.ERP_Location), 0) AS REAL) AS Loading_QTY FROM tb_WithdrawItem i " &
                     "JOIN ms_SKU k ON k.Sku_Index = i.Sku_Index WHERE i.Withdraw_Index = ? GROUP BY i.Sku_Index, i.PLot, i.ERP_Location ORDER BY k.Sku_Id", Withdraw_Index)
    End Function

    ' True when the carton would load more than was withdrawn.
    Public Function CheckLoadingOverflow(ByVal objsession As Session, ByVal Sku_Index As String, ByVal PLot As String, ByVal ERP_Location As String, ByVal Withdraw_Index As String, ByVal QtyPerLoad As Double) As Boolean
        Dim dt As DataTable = getLoadingItem(objsession, Withdraw_Index, "").Tables(0)
        Dim r() As DataRow = dt.Select("Sku_Index = '" & Sku_Index.Replace("'", "''") & "' AND PLot = '" & PLot.Replace("'", "''") & "' AND ERP_Location = '" & ERP_Location.Replace("'", "''") & "'")
        Return r.Length = 0 OrElse CDbl(r(0)("Loading_QTY")) + QtyPerLoad > CDbl(r(0)("Total_Qty_WithDraw"))
    End Function

    ' True when this TAG is not yet loaded on the withdrawal.
    Public Function Checktmp_Loading_GUID(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal Barcode As String) As Boolean
        Return Scalar("SELECT 1 FROM tb_Loading WHERE Withdraw_Index = ? AND Barcode = ?", Withdraw_Index, Barcode) Is Nothing
    End Function

    Public Function InsertLoadingItem(ByVal objsession As Session, ByVal GUID As String, ByVal SO_NO As String, ByVal SKU_Index As String, ByVal Plot As String, ByVal Total_QTY As String, ByVal Withdraw_Index As String, ByVal Barcode As String) As DataSet
        Exec("INSERT INTO tb_Loading (Withdraw_Index, GUID, SO_No, Sku_Index, PLot, Qty, Barcode) VALUES (?, ?, ?, ?, ?, ?, ?)",
             Withdraw_Index, GUID, SO_NO, SKU_Index, Plot, CDbl(Total_QTY), Barcode)
        Return Query("SELECT * FROM tb_Loading WHERE Loading_Index = last_insert_rowid()")
    End Function

    ' The loaded withdrawal leaves the list of those waiting (Status 2 -> 3).
    Public Function ConfirmWithdraw(ByVal objsession As Session, ByVal strWithdraw_Index As String) As String
        Return If(Exec("UPDATE tb_Withdraw SET Status = 3 WHERE Withdraw_Index = ? AND Status = 2", strWithdraw_Index) > 0, "PASS", "ไม่พบใบเบิกที่รอ Load")
    End Function

    Public Function getEmployeeTransport(ByVal objsession As Session) As DataSet
        Return Query("SELECT Employee_Index, Employee_name FROM ms_Employee ORDER BY Employee_name")
    End Function

    ' ---- line by line, by sales order ----
    ' What is loaded of the sales-order line i.
    Private Const LoadedQty As String = "IFNULL((SELECT SUM(l.Qty) FROM tb_LoadingItem l WHERE l.SalesOrderItem_Index = i.SalesOrderItem_Index), 0)"

    Public Function GetSOItemData_Loading(ByVal objsession As Session, ByVal pstrSO_Index As String) As DataSet
        Return Query("SELECT *, printf('%g/%g', Loading_Qty, Total_Qty) AS Pending_Qty FROM (SELECT s.SalesOrder_Index, s.SalesOrder_No, " &
                     "i.SalesOrderItem_Index, k.Sku_Index AS SKU_Index, k.Sku_Id AS SKU_ID, k.Str1 AS SKU_Name, k.Barcode1, CAST(k.IsControlAsset AS INTEGER) AS IsControlAsset, " &
                     "k.Qty_Per_Pallet, k.Weight AS UnitWeight_Index, k.Unit_Width, k.Unit_Length, k.Unit_Height, k.Volume AS Unit_Volume, " &
                     "CAST(i.Qty AS REAL) AS Total_Qty, CAST(" & LoadedQty & " AS REAL) AS Loading_Qty, s.Vehicle_No, IFNULL(v.Employee_name, '') AS Emp_Name " &
                     "FROM tb_SalesOrder s JOIN tb_SalesOrderItem i ON i.SalesOrder_Index = s.SalesOrder_Index JOIN ms_SKU k ON k.Sku_Index = i.Sku_Index " &
                     "LEFT JOIN VIEW_Vihicle v ON v.Vehicle_Id = s.Vehicle_No WHERE s.SalesOrder_Index = ? ORDER BY i.SalesOrderItem_Index)", pstrSO_Index)
    End Function

    ' Stores the plate on the order; returns its driver's name.
    Public Function SaveVehicle_No(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrVehicle_ID As String) As String
        Exec("UPDATE tb_SalesOrder SET Vehicle_No = ? WHERE SalesOrder_Index = ?", pstrVehicle_ID.Trim(), pstrSalesOrder_Index)
        Return CStr(If(Scalar("SELECT Employee_name FROM VIEW_Vihicle WHERE Vehicle_Id = ?", pstrVehicle_ID.Trim()), ""))
    End Function

    Private Function Remaining(ByVal item As String) As Double
        Return CDbl(If(Scalar("SELECT i.Qty - " & LoadedQty & " FROM tb_SalesOrderItem i WHERE i.SalesOrderItem_Index = ?", item), 0))
    End Function

    ' Once every line of the order is loaded, its withdrawals leave the list of those waiting.
    Private Sub LoadedSO(ByVal so As String)
        If Scalar("SELECT 1 FROM tb_SalesOrderItem i WHERE i.SalesOrder_Index = ? AND i.Qty > " & LoadedQty, so) Is Nothing Then
            Exec("UPDATE tb_Withdraw SET Status = 3 WHERE SalesOrder_Index = ? AND Status = 2", so)
        End If
    End Sub

    ' Adds a loaded quantity to a line without serial numbers.
    Public Function Update_Loading_Qty(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrderItem_Index As String, ByVal pdblTotal_Qty As Double) As Boolean
        If pdblTotal_Qty <= 0 OrElse pdblTotal_Qty > Remaining(pstrSalesOrderItem_Index) Then Return False
        Exec("INSERT INTO tb_LoadingItem (SalesOrder_Index, SalesOrderItem_Index, Sku_Index, Qty) SELECT SalesOrder_Index, SalesOrderItem_Index, Sku_Index, ? " &
             "FROM tb_SalesOrderItem WHERE SalesOrderItem_Index = ?", pdblTotal_Qty, pstrSalesOrderItem_Index)
        LoadedSO(pstrSalesOrder_Index)
        Return True
    End Function

    ' One serial number a row; the batch is refused whole on a serial already loaded or too many for a line.
    Public Function SaveLoadingData_Sharp(ByVal objsession As Session, ByVal podsLoadingData As DataSet) As Boolean
        Dim rows = podsLoadingData.Tables(0).Rows.Cast(Of DataRow)()
        For Each g In rows.GroupBy(Function(r) r("SalesOrderItem_Index").ToString())
            If g.Count() > Remaining(g.Key) Then Return False
        Next
        If rows.Any(Function(r) CheckDuplicate_SN_Sharp(objsession, "", r("Serial_No").ToString(), r("SKU_Index").ToString())) OrElse
           rows.Select(Function(r) r("SKU_Index").ToString() & "|" & r("Serial_No").ToString()).Distinct().Count() < rows.Count() Then Return False
        For Each r As DataRow In rows
            Exec("INSERT INTO tb_LoadingItem (SalesOrder_Index, SalesOrderItem_Index, Sku_Index, Barcode, Serial_No, Qty) VALUES (?, ?, ?, ?, ?, 1)",
                 r("SalesOrder_Index"), r("SalesOrderItem_Index"), r("SKU_Index"), r("Barcode"), r("Serial_No"))
        Next
        For Each so As String In rows.Select(Function(r) r("SalesOrder_Index").ToString()).Distinct()
            LoadedSO(so)
        Next
        Return True
    End Function

    ' True when the serial number of this SKU is already loaded.
    Public Function CheckDuplicate_SN_Sharp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String) As Boolean
        Return Scalar("SELECT 1 FROM tb_LoadingItem WHERE Sku_Index = ? AND Serial_No = ?", pstrSKU_Index, pstrSN) IsNot Nothing
    End Function

    Public Function GetSN_In_DO(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String) As DataSet
        Return Query("SELECT l.Serial_No, k.Sku_Id AS SKU_ID FROM tb_LoadingItem l JOIN ms_SKU k ON k.Sku_Index = l.Sku_Index " &
                     "WHERE l.SalesOrder_Index = ? AND l.Serial_No <> '' ORDER BY k.Sku_Id, l.Serial_No", pstrSalesOrder_Index)
    End Function

    ' The order on which this serial number is loaded, or "".
    Public Function CheckSN_In_DO(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String) As String
        Return CStr(If(Scalar("SELECT SalesOrder_Index FROM tb_LoadingItem WHERE Sku_Index = ? AND Serial_No = ?", pstrSKU_Index, pstrSN), ""))
    End Function

    ' Clears what was loaded of the SKU on the order.
    Public Function Clear_SN_DO_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSKU_Index As String) As Boolean
        Exec("DELETE FROM tb_LoadingItem WHERE SalesOrder_Index = ? AND Sku_Index = ?", pstrSalesOrder_Index, pstrSKU_Index)
        Return True
    End Function

    Public Function Save_Change_SN(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrder_No As String, ByVal pstrSalesOrderItem_Index As String, ByVal pstrSKU_Index As String, ByVal pstrBarcode_Old As String, ByVal pstrSN_Old As String, ByVal pstrBarcode_New As String, ByVal pstrSN_New As String) As Boolean
        If CheckDuplicate_SN_Sharp(objsession, pstrBarcode_New, pstrSN_New, pstrSKU_Index) Then Return False
        Return Exec("UPDATE tb_LoadingItem SET Barcode = ?, Serial_No = ? WHERE SalesOrder_Index = ? AND SalesOrderItem_Index = ? AND Serial_No = ?",
                    pstrBarcode_New, pstrSN_New, pstrSalesOrder_Index, pstrSalesOrderItem_Index, pstrSN_Old) > 0
    End Function

    ' The SKU whose own barcode is the one scanned.
    Public Function GetDataSkuByBarcodeMapping(ByVal objsession As Session, ByVal str_barcode As String) As DataSet
        Return Query("SELECT Sku_Index, Sku_Id, Barcode1 FROM ms_SKU WHERE Barcode1 = ?", str_barcode)
    End Function
End Class
