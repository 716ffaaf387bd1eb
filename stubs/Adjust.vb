' Stand-in for the WMS server (not the real one): stock count documents (tb_Adjust) and their count
' lines (tb_AdjustItemLocation: Status 1 not counted, 2 counted, 3 not found). Confirming a document
' makes the counted quantities the stock (tb_LocationBalance).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Private Const LineState As String = "CASE a.Status WHEN 1 THEN 'ยังไม่นับ' WHEN 3 THEN 'ไม่พบสินค้า' ELSE 'นับแล้ว' END"
    Private Const AtLocation As String = " AND a.Location_Index IN (SELECT Location_Index FROM ms_Location WHERE Location_Alias = ?)"
    ' The screens send an SKU as its Sku_Index, its Sku_Id (a model) or a barcode (Barcode1 or mapped): pass the text 4 times.
    Private Const SkuOf As String = "(SELECT s.Sku_Index FROM ms_SKU s WHERE s.Sku_Index = ? OR s.Sku_Id = ? OR " & SkuOfBarcode & ")"

    Public Function GetAdjust_Document(ByVal objsession As Session, ByVal pAdjust_Index As String) As DataSet
        Return Query("SELECT Adjust_Index, Adjust_No, DocumentType FROM tb_Adjust WHERE Status = 1 AND (? = '' OR Adjust_Index = ?) ORDER BY Adjust_No",
                     pAdjust_Index, pAdjust_Index)
    End Function

    ' One row per location of the document, with its count state; pandWhere is a WHERE fragment (AND ...).
    Public Function Adjust_HeaderDetail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String) As DataSet
        Return Query("SELECT l.Location_Alias, CASE WHEN MAX(a.Status = 1) THEN 'ยังไม่นับ' ELSE 'นับแล้ว' END AS STATE " &
                     "FROM tb_AdjustItemLocation a JOIN ms_Location l ON l.Location_Index = a.Location_Index WHERE a.Adjust_Index = ? " &
                     pandWhere & " GROUP BY l.Location_Alias ORDER BY l.Location_Alias", pAdjust_Index)
    End Function

    ' The count lines; the screen sends a location alias (or "") as pandWhere.
    Public Function Adjust_Detail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String) As DataSet
        Return Query("SELECT a.AdjustItemLocation_Index, " & LineState & " AS STATE, l.Location_Alias, COALESCE(s.Sku_Id, '') AS Sku_Id, " &
                     "COALESCE(i.ItemStatus_Id, '') AS ItemStatus_Id, a.Status FROM tb_AdjustItemLocation a " &
                     "JOIN ms_Location l ON l.Location_Index = a.Location_Index LEFT JOIN ms_SKU s ON s.Sku_Index = a.Sku_Index " &
                     "LEFT JOIN ms_ItemStatus i ON i.ItemStatus_Index = a.ItemStatus_Index " &
                     "WHERE a.Adjust_Index = ? AND (? = '' OR l.Location_Alias = ?) ORDER BY l.Location_Alias, s.Sku_Id",
                     pAdjust_Index, pandWhere.Trim(), pandWhere.Trim())
    End Function

    ' onBarcode False: the location is in the document; True: a line of the SKU (pSku_Barcode) is there.
    Public Function ChkAdjustByLocationBarcode(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String,
                                               ByVal pSku_Barcode As String, ByVal onBarcode As Boolean) As Boolean
        If Not onBarcode Then Return Scalar("SELECT 1 FROM tb_AdjustItemLocation a WHERE a.Adjust_Index = ?" & AtLocation, pAdjust_Index, pLocation_Alias.Trim()) IsNot Nothing
        Return Scalar("SELECT 1 FROM tb_AdjustItemLocation a WHERE a.Adjust_Index = ?" & AtLocation & " AND a.Sku_Index = ?",
                      pAdjust_Index, pLocation_Alias.Trim(), pSku_Barcode) IsNot Nothing
    End Function

    Private Function LinesOfSku(ByVal more As String, ByVal values() As Object) As DataSet
        Return Query("SELECT a.AdjustItemLocation_Index, s.Sku_Index, s.Sku_Id, s.Str1 AS Product_Name_th, s.Package_Id AS Package_sku " &
                     "FROM tb_AdjustItemLocation a JOIN ms_SKU s ON s.Sku_Index = a.Sku_Index WHERE a.Adjust_Index = ?" & AtLocation &
                     " AND a.Sku_Index IN " & SkuOf & more, values)
    End Function

    Public Function GetAdjustItemLocation_SKU(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As DataSet
        Return LinesOfSku("", {pAdjust_Index, pLocation_Alias.Trim(), pSku_Barcode, pSku_Barcode, pSku_Barcode, pSku_Barcode})
    End Function

    Public Function GetAdjustItemLocation_SKU_ItemStatus(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String,
                                                         ByVal pSku_Barcode As String, ByVal pItemStatus_Index As String) As DataSet
        Return LinesOfSku(" AND a.ItemStatus_Index = ?", {pAdjust_Index, pLocation_Alias.Trim(), pSku_Barcode, pSku_Barcode, pSku_Barcode, pSku_Barcode, pItemStatus_Index})
    End Function

    ' The item status of the SKU's line at the location in an open document.
    Public Function GetItemStatus_Adjust(ByVal objsession As Session, ByVal pSku_Index As String, ByVal pLocation_Alias As String) As DataSet
        Return Query("SELECT DISTINCT i.ItemStatus_Index, i.ItemStatus_Id FROM tb_AdjustItemLocation a JOIN tb_Adjust d ON d.Adjust_Index = a.Adjust_Index " &
                     "JOIN ms_ItemStatus i ON i.ItemStatus_Index = a.ItemStatus_Index WHERE d.Status = 1 AND a.Sku_Index = ?" & AtLocation,
                     pSku_Index, pLocation_Alias.Trim())
    End Function

    ' With pNoItemLocation_Index the whole location is counted (empty); otherwise the one line.
    Public Function Update_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String,
                                           ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String) As Boolean
        If pNoItemLocation_Index <> "" Then
            Return Exec("UPDATE tb_AdjustItemLocation SET Count_1st_Total_Qty = ?, Status = 2 WHERE Adjust_Index = ? AND Location_Index = ?",
                        Count_1st_Total_Qty, adjust_index, pNoItemLocation_Index) > 0
        End If
        Return Exec("UPDATE tb_AdjustItemLocation SET Count_1st_Total_Qty = ?, Status = 2 WHERE Adjust_Index = ? AND AdjustItemLocation_Index = ?",
                    Count_1st_Total_Qty, adjust_index, AdjustItemLocation_Index) > 0
    End Function

    ' The line's SKU was not found at its location.
    Public Function Update_Adjust_Quantity_No_Adjust(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String,
                                                     ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String) As Boolean
        Return Exec("UPDATE tb_AdjustItemLocation SET Count_1st_Total_Qty = 0, Status = 3 WHERE Adjust_Index = ? AND AdjustItemLocation_Index = ?",
                    adjust_index, AdjustItemLocation_Index) > 0
    End Function

    ' A line of the location that holds no SKU yet, for an SKU added to the count.
    Public Function getAdjustItemLocationIndex_NoITem(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As DataSet
        Return Query("SELECT a.AdjustItemLocation_Index FROM tb_AdjustItemLocation a WHERE a.Adjust_Index = ?" & AtLocation & " AND a.Sku_Index IS NULL LIMIT 1",
                     pAdjust_Index, pLocation_Alias.Trim())
    End Function

    ' Adds an SKU to the count at a location: a new line (piNewItem 1) or the given empty line (0).
    Public Function insert_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_index As String, ByVal adjust_index As String,
                                           ByVal Count_1st_Total_Qty As Double, ByVal Location_Alias As String, ByVal sku_Barcode As String, ByVal piNewItem As Integer) As Boolean
        Dim loc As Object = Scalar("SELECT Location_Index FROM ms_Location WHERE Location_Alias = ?", Location_Alias.Trim())
        Dim sku As Object = Scalar("SELECT Sku_Index FROM " & SkuOf & " s", sku_Barcode, sku_Barcode, sku_Barcode, sku_Barcode)
        If loc Is Nothing OrElse sku Is Nothing Then Return False
        Dim status As Object = If(Scalar("SELECT ItemStatus_Index FROM tb_LocationBalance WHERE Location_Index = ? AND Sku_Index = ?", loc, sku),
                                  Scalar("SELECT " & FirstItemStatus))
        If piNewItem = 1 Then
            Return Exec("INSERT INTO tb_AdjustItemLocation (Adjust_Index, Location_Index, Sku_Index, ItemStatus_Index, Count_1st_Total_Qty, Status) " &
                        "VALUES (?, ?, ?, ?, ?, 2)", adjust_index, loc, sku, status, Count_1st_Total_Qty) > 0
        End If
        Return Exec("UPDATE tb_AdjustItemLocation SET Sku_Index = ?, ItemStatus_Index = ?, Count_1st_Total_Qty = ?, Status = 2 " &
                    "WHERE Adjust_Index = ? AND AdjustItemLocation_Index = ? AND Location_Index = ?", sku, status, Count_1st_Total_Qty, adjust_index, AdjustItemLocation_index, loc) > 0
    End Function

    ' False while a line is not counted; otherwise the counts become the stock and the document closes.
    Public Function confirm_Adjust(ByVal objsession As Session, ByVal adjust_index As String) As Boolean
        If Scalar("SELECT 1 FROM tb_Adjust WHERE Adjust_Index = ? AND Status = 1", adjust_index) Is Nothing OrElse
           Scalar("SELECT 1 FROM tb_AdjustItemLocation WHERE Adjust_Index = ? AND Status = 1", adjust_index) IsNot Nothing Then Return False
        For Each r As DataRow In Query("SELECT Location_Index, Sku_Index, ItemStatus_Index, Count_1st_Total_Qty FROM tb_AdjustItemLocation " &
                                       "WHERE Adjust_Index = ? AND Sku_Index IS NOT NULL", adjust_index).Tables(0).Rows
            Dim key() As Object = {r("Location_Index"), r("Sku_Index"), r("ItemStatus_Index")}
            Dim first As Object = Scalar("SELECT MIN(LocationBalance_Index) FROM tb_LocationBalance WHERE Location_Index = ? AND Sku_Index = ? AND ItemStatus_Index = ?", key)
            If first IsNot Nothing Then
                Exec("UPDATE tb_LocationBalance SET Qty_Bal = CASE WHEN LocationBalance_Index = ? THEN ? ELSE 0 END " &
                     "WHERE Location_Index = ? AND Sku_Index = ? AND ItemStatus_Index = ?", first, r("Count_1st_Total_Qty"), key(0), key(1), key(2))
            ElseIf r("Count_1st_Total_Qty") > 0 Then
                Exec("INSERT INTO tb_LocationBalance (Location_Index, Sku_Index, ItemStatus_Index, Qty_Bal) VALUES (?, ?, ?, ?)", key(0), key(1), key(2), r("Count_1st_Total_Qty"))
            End If
        Next
        Exec("UPDATE tb_Adjust SET Status = 2 WHERE Adjust_Index = ?", adjust_index)
        Return True
    End Function

    ' The client has doubled any apostrophe.
    Public Function getlocation_Index(ByVal objsession As Session, ByVal plocation_Alias As String) As String
        Return CStr(If(Scalar("SELECT Location_Index FROM ms_Location WHERE Location_Alias = ?", plocation_Alias.Replace("''", "'")), ""))
    End Function

    ' 1: no SKU has this barcode or Sku_Id; 0: known.
    Public Function CheckBarcodeAdjust_IN_System(ByVal objsession As Session, ByVal pstrBarcode As String) As Integer
        Return If(Scalar("SELECT 1 FROM " & SkuOf & " s", pstrBarcode, pstrBarcode, pstrBarcode, pstrBarcode) Is Nothing, 1, 0)
    End Function

    Public Function GetSKU_DetailByBarcode(ByVal objsession As Session, ByVal pSku_Barcode As String) As DataSet
        Return Query("SELECT Sku_Index, Sku_Id, Str1 AS Product_Name_th, Package_Id FROM ms_SKU WHERE Sku_Index IN " & SkuOf,
                     pSku_Barcode, pSku_Barcode, pSku_Barcode, pSku_Barcode)
    End Function
End Class
