' Stand-in for the WMS server (not the real one): picking (withdraw) and the goods check (hand-over)
' after it. A withdraw line is picked when Picked_Qty reaches Qty (its stock then leaves its location)
' and checked when Checked_Qty does; a document with nothing left to pick goes to Status 2 and waits
' for the goods check (HandOver_Status 0), which sets HandOver_Status 1.
Imports WmsStandIn.WebReference

Partial Public Class Service
    ' A SKU's barcode: its Barcode1, or else the first barcode mapped to it.
    Private Const SkuBarcode As String = "COALESCE(NULLIF(s.Barcode1, ''), (SELECT m.Barcode FROM ms_BarcodeMapping m " &
        "WHERE m.Sku_Index = s.Sku_Index ORDER BY m.Map_ID LIMIT 1), '')"
    Private Const ItemFrom As String = " FROM tb_WithdrawItem i JOIN tb_Withdraw w ON w.Withdraw_Index = i.Withdraw_Index JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index " &
        "LEFT JOIN ms_Location l ON l.Location_Index = i.Location_Index LEFT JOIN tb_SalesOrder so ON so.SalesOrder_Index = w.SalesOrder_Index " &
        "LEFT JOIN ms_Customer c ON c.Customer_Index = so.Customer_Index "

    ' The documents still to be picked (menu count (1)).
    Public Function GetPickingList_Sharp(ByVal objsession As Session) As DataSet
        Return Query("SELECT w.Withdraw_No, w.Withdraw_Index, TOTAL(i.Qty) AS Qty FROM tb_Withdraw w LEFT JOIN tb_WithdrawItem i " &
                     "ON i.Withdraw_Index = w.Withdraw_Index WHERE w.Status = 1 GROUP BY w.Withdraw_Index ORDER BY w.Withdraw_No")
    End Function

    ' One row per line, with its DO/SO, customer and route.
    Public Function GetWithdrawItem_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As DataSet
        Return Query("SELECT i.WithdrawItem_Index, CASE WHEN i.Picked_Qty >= i.Qty THEN 'OK.' ELSE 'รอเบิก' END AS Withdrawitem_Status_Des, " &
                     "COALESCE(so.SalesOrder_No, '') AS SalesOrder_No, s.Sku_Index, s.Sku_Id, " & SkuBarcode & " AS Barcode1, " &
                     "COALESCE(l.Location_Alias, '') AS Location_Alias, i.Qty AS Qty_WithLocation, i.Qty AS Total_Qty_WithLocation, " &
                     "i.Picked_Qty AS Picking_Total_Qty, COALESCE(c.Customer_Name, '') AS CS_Name, COALESCE(so.SubRoute_No, '') AS SubRoute_No" &
                     ItemFrom & "WHERE i.Withdraw_Index = ? ORDER BY i.WithdrawItem_Index", pstrWithdraw_Index)
    End Function

    ' The lines of the document whose SKU carries this barcode, those still to pick (-9) before the picked (-1).
    ' Quantities are kept in the SKU's one unit (ratio 1, see GetRatio).
    Public Function CheckWithdrawItemByBarcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode1 As String) As DataSet
        Return Query("SELECT i.WithdrawItem_Index, i.Qty AS Qty_WithLocation, CASE WHEN i.Picked_Qty >= i.Qty THEN -1 ELSE -9 END AS WithdrawItem_Location_Status, " &
                     "s.Sku_Index, s.Sku_Id, s.Str1 AS sku_des, COALESCE((SELECT b.PLot FROM tb_LocationBalance b WHERE b.Location_Index = i.Location_Index " &
                     "AND b.Sku_Index = i.Sku_Index ORDER BY b.Qty_Bal DESC LIMIT 1), '') AS PLot, i.Location_Index, COALESCE(l.Location_Alias, '') AS Location_Alias, " &
                     "s.Package_Id AS OrderPack, s.Sku_Index AS Package_Index, COALESCE(so.SubRoute_No, '') AS SubRoute_No, COALESCE(c.Customer_Name, '') AS CS_Name" &
                     ItemFrom & "WHERE i.Withdraw_Index = ? AND " & SkuBarcode & " = ? ORDER BY WithdrawItem_Location_Status, i.WithdrawItem_Index",
                     pstrWithdraw_Index, pstrBarcode1)
    End Function

    ' The stand-in knows one unit per SKU, so a known SKU's ratio is 1 (0 = not set up).
    Public Function GetRatio(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrPackage_Index As String) As Double
        Return CDbl(If(Scalar("SELECT 1.0 FROM ms_SKU WHERE Sku_Index = ?", pstrSKU_Index), 0))
    End Function

    Public Sub Insert_Log_Start_Picking(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrWithdraw_No As String)
        Exec("UPDATE tb_Withdraw SET Picking_Start = COALESCE(Picking_Start, CURRENT_TIMESTAMP) WHERE Withdraw_Index = ?", pstrWithdraw_Index)
    End Sub

    Public Function SavePickWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String) As DataSet
        Pick(Withdraw_Index, WithdrawItem_Index)
        Return Query("SELECT WithdrawItem_Index, Picked_Qty FROM tb_WithdrawItem WHERE WithdrawItem_Index = ?", WithdrawItem_Index)
    End Function

    ' The whole document picked as planned (LP_frmPickingItem_System_Test sends nothing else).
    Public Sub UpdatePicking_LP(ByVal objsession As Session, ByVal Withdraw_Index As String)
        Pick(Withdraw_Index, Nothing)
    End Sub

    ' Picks the document's open lines (or the one line named): each line's quantity leaves the stock at
    ' its location; with nothing left the document is picked and waits for the goods check.
    Private Sub Pick(ByVal withdrawIndex As String, ByVal itemIndex As String)
        For Each r As DataRow In Query("SELECT i.WithdrawItem_Index, i.Location_Index, i.Sku_Index, i.Qty - i.Picked_Qty AS Qty, s.Weight" & ItemFrom &
                                       "WHERE i.Withdraw_Index = ? AND i.Picked_Qty < i.Qty AND (? IS NULL OR i.WithdrawItem_Index = ?)",
                                       withdrawIndex, itemIndex, itemIndex).Tables(0).Rows
            Exec("UPDATE tb_LocationBalance SET Qty_Bal = Qty_Bal - ?, Weight_Bal = Weight_Bal - ? WHERE LocationBalance_Index = " &
                 "(SELECT LocationBalance_Index FROM tb_LocationBalance WHERE Location_Index = ? AND Sku_Index = ? ORDER BY Qty_Bal DESC LIMIT 1)",
                 r("Qty"), r("Qty") * r("Weight"), r("Location_Index"), r("Sku_Index"))
            Exec("UPDATE tb_WithdrawItem SET Picked_Qty = Qty WHERE WithdrawItem_Index = ?", r("WithdrawItem_Index"))
        Next
        Exec("UPDATE tb_Withdraw SET Status = 2, HandOver_Status = 0 WHERE Withdraw_Index = ? AND Status = 1 AND NOT EXISTS " &
             "(SELECT 1 FROM tb_WithdrawItem WHERE Withdraw_Index = ? AND Picked_Qty < Qty)", withdrawIndex, withdrawIndex)
    End Sub

    ' The quantity still to pick.
    Public Function GetPickingTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As Double
        Return CDbl(Scalar("SELECT TOTAL(Qty - Picked_Qty) FROM tb_WithdrawItem WHERE Withdraw_Index = ?", pstrWithdraw_Index))
    End Function

    Public Function GetLocation_Alias(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As DataSet
        Return Query("SELECT Location_Alias, Location_Index FROM ms_Location WHERE Location_Alias = ?", pstrLocation_Alias)
    End Function

    ' The document's SKUs, for setting their barcodes.
    Public Function GetSKU_By_Withdraw_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As DataSet
        Return Query("SELECT s.Sku_Index, s.Sku_Id, s.Str1, " & SkuBarcode & " AS Barcode1, s.Qty_Per_Pallet, s.Weight, s.Unit_Width, s.Unit_Length, " &
                     "s.Unit_Height, s.Volume AS Unit_Volume FROM ms_SKU s WHERE s.Sku_Index IN (SELECT Sku_Index FROM tb_WithdrawItem " &
                     "WHERE Withdraw_Index = ?) ORDER BY s.Sku_Id", pstrWithdraw_Index)
    End Function

    ' The documents waiting for the goods check (menu count (4)).
    Public Function GetHandOver(ByVal objsession As Session) As DataSet
        Return Query("SELECT Withdraw_No, Withdraw_Index FROM tb_Withdraw WHERE Status = 2 AND HandOver_Status = 0 ORDER BY Withdraw_No")
    End Function

    ' A document's lines per SKU with what is left to check. Status: 1 still picking, 5 waiting for the
    ' check, 6 being checked, 2 done.
    Public Function GetHandOverItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String) As DataSet
        Return Query("SELECT w.Withdraw_No, w.Withdraw_Index, CASE WHEN w.Status = 1 THEN 1 WHEN w.Status = 2 AND w.HandOver_Status = 0 THEN " &
                     "CASE WHEN MAX(i.Checked_Qty) > 0 THEN 6 ELSE 5 END ELSE 2 END AS Status, s.Sku_Id, s.Str1 AS Sku_Des, " &
                     "TOTAL(i.Qty) AS Qty_WithLocation, TOTAL(i.Qty - i.Checked_Qty) AS Pending_Qty FROM tb_Withdraw w " &
                     "JOIN tb_WithdrawItem i ON i.Withdraw_Index = w.Withdraw_Index JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index " &
                     "WHERE w.Withdraw_No = ? GROUP BY i.Sku_Index ORDER BY s.Sku_Id", pstrWithdraw_No)
    End Function

    ' The document's lines not yet checked whose SKU carries this barcode (Barcode1 or mapped).
    Public Function CheckWithdrawHandOverBySKU_Barcode_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String) As DataSet
        Return Query("SELECT i.WithdrawItem_Index, s.Sku_Index, s.Sku_Id, i.Qty - i.Checked_Qty AS Pending_Qty" & ItemFrom &
                     "WHERE i.Withdraw_Index = ? AND i.Checked_Qty < i.Qty AND " & SkuOfBarcode & " ORDER BY i.WithdrawItem_Index",
                     pstrWithdraw_Index, pstrBarcode, pstrBarcode)
    End Function

    Public Function SaveHandOverWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String) As DataSet
        Exec("UPDATE tb_WithdrawItem SET Checked_Qty = Qty WHERE Withdraw_Index = ? AND WithdrawItem_Index = ?", Withdraw_Index, WithdrawItem_Index)
        Return Query("SELECT WithdrawItem_Index, Checked_Qty FROM tb_WithdrawItem WHERE WithdrawItem_Index = ?", WithdrawItem_Index)
    End Function

    ' The quantity still to check.
    Public Function GetHandOverTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As Double
        Return CDbl(Scalar("SELECT TOTAL(Qty - Checked_Qty) FROM tb_WithdrawItem WHERE Withdraw_Index = ?", pstrWithdraw_Index))
    End Function

    ' Confirms the check of a picked document with nothing left to check.
    Public Sub SaveWithdrawConfirm(ByVal objsession As Session, ByVal Withdraw_Index As String)
        Exec("UPDATE tb_Withdraw SET HandOver_Status = 1 WHERE Withdraw_Index = ? AND Status = 2 AND NOT EXISTS " &
             "(SELECT 1 FROM tb_WithdrawItem WHERE Withdraw_Index = ? AND Checked_Qty < Qty)", Withdraw_Index, Withdraw_Index)
    End Sub
End Class
