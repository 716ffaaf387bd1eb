' Stand-in for the WMS server (not the real one): moving stock between locations (frmRelocateItem)
' and transfer orders (frmTransferOrderMain).
Imports WmsStandIn.WebReference

Partial Public Class Service

    ' Filter is a WHERE fragment (AND Location_Alias = '...').
    Public Function GetLocationStrAnd(ByVal objsession As Session, ByVal Filter As String) As DataSet
        Return Query("SELECT Location_Index, Location_Alias FROM ms_Location WHERE 1 = 1 " & Filter)
    End Function

    ' The stock of an owner in a location; the _Begin columns give the unit weight of each row.
    Public Function getLocationbalanceByLocation(ByVal objsession As Session, ByVal strlocation_Index As String, ByVal strCustomer_Index As String) As DataSet
        Return Query("SELECT Sku_Index, ItemStatus_Index, PLot, ERP_Location, Qty_Bal AS Qty_Bal_Begin, Weight_Bal AS Weight_Bal_Begin FROM tb_LocationBalance " &
                     "WHERE Location_Index = ? AND Customer_Index = ? AND Qty_Bal > 0", strlocation_Index, strCustomer_Index)
    End Function

    ' A SKU's stock in a location per item status and owner; Qty is what may be moved. "" owner or lot: any.
    Public Function GetItemStatusBySKU_Location(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrLocation_Alias As String, ByVal strCustomer_Index As String, ByVal PLot As String) As DataSet
        Return Query("SELECT b.Sku_Index, b.ItemStatus_Index, s.ItemStatus_Id, s.Description AS ItemStatus_Desc, b.Customer_Index, SUM(b.Qty_Bal) AS Qty_Bal, " &
                     "SUM(b.ReserveQty) AS ReserveQty, SUM(b.Qty_Bal - b.ReserveQty) AS Qty, SUM(b.Weight_Bal) AS Weight_Bal FROM tb_LocationBalance b " &
                     "JOIN ms_Location l ON l.Location_Index = b.Location_Index JOIN ms_ItemStatus s ON s.ItemStatus_Index = b.ItemStatus_Index " &
                     "WHERE b.Sku_Index = ? AND l.Location_Alias = ? AND (? = '' OR b.Customer_Index = ?) AND (? = '' OR b.PLot = ?) AND b.Qty_Bal > 0 " &
                     "GROUP BY b.Sku_Index, b.ItemStatus_Index, b.Customer_Index ORDER BY s.ItemStatus_Id",
                     pstrSKU_Index, pstrLocation_Alias, strCustomer_Index, strCustomer_Index, PLot, PLot)
    End Function

    ' A row when the weight added would take the location over its maximum weight.
    Public Function CheckWeightNewLocation(ByVal objsession As Session, ByVal WeightAdd As Double, ByVal Location_AliasNew As String) As DataSet
        Return Query("SELECT Location_Alias FROM ms_Location l WHERE Location_Alias = ? AND ? + (SELECT COALESCE(SUM(Weight_Bal), 0) " &
                     "FROM tb_LocationBalance b WHERE b.Location_Index = l.Location_Index) > Max_Weight", Location_AliasNew, WeightAdd)
    End Function

    ' True while the location holds less than its maximum quantity.
    Public Function CheckTotalLocationForTransfer(ByVal objsession As Session, ByVal pLocation_Alias As String) As Boolean
        Return Scalar("SELECT 1 FROM ms_Location l WHERE Location_Alias = ? AND (SELECT COALESCE(SUM(Qty_Bal), 0) FROM tb_LocationBalance b " &
                      "WHERE b.Location_Index = l.Location_Index) < Max_Qty", pLocation_Alias) IsNot Nothing
    End Function

    Public Function Save_Relocate_Non_SN_Sharp(ByVal objsession As Session, ByVal pstrDocumentType_Index As String, ByVal pstrSKU_Index As String, ByVal pstrOldItemStatus_Index As String, ByVal pstrNewItemStatus_Index As String, ByVal pstrOldLocation_Index As String, ByVal pstrNewLocation_Index As String, ByVal pdblTotal_Move_Qty As Double, ByVal pstrCustomer_Index As String, ByVal ERP_Location_TO As String, ByVal PLot As String) As Boolean
        Return MoveStock(pstrSKU_Index, pstrOldItemStatus_Index, pstrNewItemStatus_Index, pstrOldLocation_Index, pstrNewLocation_Index, pdblTotal_Move_Qty, pstrCustomer_Index, PLot, ERP_Location_TO)
    End Function

    ' Transfer orders: pstrWhere is a WHERE fragment (And Status = 1) on TransferStatus_Index, TransferStatus_No, Status.
    Public Function GetTransferOrderList(ByVal objsession As Session, ByVal pstrWhere As String) As DataSet
        Return Query("SELECT * FROM (SELECT TransferOrder_Index AS TransferStatus_Index, TransferOrder_No AS TransferStatus_No, Status FROM tb_TransferOrder) " &
                     "WHERE 1 = 1 " & pstrWhere & " ORDER BY TransferStatus_No")
    End Function

    ' The lines of transfer orders, one a move; pstrWhere is a WHERE fragment (And TransferStatus_Index = '...').
    Public Function GetTransferOrderListDetailNoGroup(ByVal objsession As Session, ByVal pstrWhere As String) As DataSet
        Return Query("SELECT * FROM (SELECT i.TransferStatusLocation_Index, i.TransferOrder_Index AS TransferStatus_Index, s.Sku_Id, i.Qty, f.Location_Alias, " &
                     "t.Location_Alias AS New_Location_Alias, CASE i.Status WHEN 2 THEN 'ย้ายแล้ว' ELSE 'รอย้าย' END AS STATE FROM tb_TransferOrderItem i " &
                     "JOIN ms_SKU s ON s.Sku_Index = i.Sku_Index JOIN ms_Location f ON f.Location_Index = i.Location_Index " &
                     "JOIN ms_Location t ON t.Location_Index = i.New_Location_Index) WHERE 1 = 1 " & pstrWhere & " ORDER BY TransferStatusLocation_Index")
    End Function

    ' A line of a transfer order done: its stock moves to the new location; a line already moved is refused.
    Public Sub UpdateTransferStatusLocation(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String)
        Dim rows As DataRowCollection = Query("SELECT * FROM tb_TransferOrderItem WHERE TransferStatusLocation_Index = ? AND Status = 1", pstrTransferStatus_Index).Tables(0).Rows
        If rows.Count = 0 Then Throw New Exception("รายการนี้ย้ายแล้ว")
        Dim r As DataRow = rows(0)
        If Not MoveStock(r("Sku_Index"), r("ItemStatus_Index"), r("ItemStatus_Index"), r("Location_Index"), r("New_Location_Index"), r("Qty"), r("Customer_Index"), r("PLot"), "") Then
            Throw New Exception("สินค้าในตำแหน่งเดิมไม่พอย้าย")
        End If
        Exec("UPDATE tb_TransferOrderItem SET Status = 2 WHERE TransferStatusLocation_Index = ?", pstrTransferStatus_Index)
    End Sub

    ' The whole order confirmed (it leaves the open list); False while a line is not moved yet.
    Public Function Confirm_TransferStatus(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String) As Boolean
        If Scalar("SELECT 1 FROM tb_TransferOrderItem WHERE TransferOrder_Index = ? AND Status = 1", pstrTransferStatus_Index) IsNot Nothing Then Return False
        Return Exec("UPDATE tb_TransferOrder SET Status = 2 WHERE TransferOrder_Index = ? AND Status = 1", pstrTransferStatus_Index) > 0
    End Function

    ' Moves qty of a SKU (status, owner, lot; "" owner or lot: any) from one location to another under a new
    ' status, balance row by row (rows of the SO first), each keeping its owner, lot, SO and tag.
    ' False, and nothing moved, when less than qty is free there.
    Private Function MoveStock(ByVal sku As String, ByVal oldStatus As String, ByVal newStatus As String, ByVal fromLoc As String, ByVal toLoc As String,
                               ByVal qty As Double, ByVal customer As String, ByVal lot As String, ByVal so As String) As Boolean
        Dim rows As DataRowCollection = Query("SELECT LocationBalance_Index, Qty_Bal - ReserveQty AS Free, Qty_Bal, Weight_Bal, Customer_Index, PLot, ERP_Location, " &
            "Barcode_Ixlanor_Guid FROM tb_LocationBalance WHERE Location_Index = ? AND Sku_Index = ? AND ItemStatus_Index = ? AND (? = '' OR Customer_Index = ?) " &
            "AND (? = '' OR PLot = ?) AND Qty_Bal > ReserveQty ORDER BY ERP_Location <> ?, LocationBalance_Index", fromLoc, sku, oldStatus, customer, customer, lot, lot, so).Tables(0).Rows
        If qty <= 0 OrElse rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("Free"))) < qty Then Return False
        For Each r As DataRow In rows
            Dim part As Double = Math.Min(qty, CDbl(r("Free")))
            If part <= 0 Then Exit For
            Dim weight As Double = CDbl(r("Weight_Bal")) * part / CDbl(r("Qty_Bal"))
            Exec("UPDATE tb_LocationBalance SET Qty_Bal = Qty_Bal - ?, Weight_Bal = Weight_Bal - ? WHERE LocationBalance_Index = ?", part, weight, r("LocationBalance_Index"))
            Exec("DELETE FROM tb_LocationBalance WHERE LocationBalance_Index = ? AND Qty_Bal <= 0 AND ReserveQty <= 0", r("LocationBalance_Index"))
            Dim keys() As Object = {toLoc, sku, newStatus, r("Customer_Index"), r("PLot"), r("ERP_Location"), r("Barcode_Ixlanor_Guid")}
            If Exec("UPDATE tb_LocationBalance SET Qty_Bal = Qty_Bal + ?, Weight_Bal = Weight_Bal + ? WHERE Location_Index = ? AND Sku_Index = ? AND ItemStatus_Index = ? " &
                    "AND Customer_Index = ? AND PLot = ? AND ERP_Location = ? AND Barcode_Ixlanor_Guid = ?", New Object() {part, weight}.Concat(keys).ToArray()) = 0 Then
                Exec("INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Customer_Index, PLot, ERP_Location, Barcode_Ixlanor_Guid, Qty_Bal, Weight_Bal) " &
                     "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", keys.Concat(New Object() {part, weight}).ToArray())
            End If
            qty -= part
        Next
        Return True
    End Function
End Class
