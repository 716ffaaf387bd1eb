' Stand-in for the WMS server (not the real one): saves a SKU's pallet quantity, sizes, volume,
' weight and flags. An empty Barcode1 (LP_frmSKU_Edit always sends one) leaves Barcode1 as it is.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function UpdateSKU(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrBarcode1 As String, ByVal pintDigit As Integer,
                              ByVal pdblQty_Per_Pallet As Double, ByVal pdblUnit_Width As Double, ByVal pdblUnit_Length As Double,
                              ByVal pdblUnit_Height As Double, ByVal pdblUnit_Volume As Double, ByVal pdblUnitWeight_Index As Double,
                              ByVal pboolIsControlsAsset As Boolean, ByVal pbooleanIsControlPack As Boolean) As Boolean
        Return Exec("UPDATE ms_SKU SET Barcode1 = CASE WHEN ? = '' THEN Barcode1 ELSE ? END, Qty_Per_Pallet = ?, Unit_Width = ?, " &
                    "Unit_Length = ?, Unit_Height = ?, Volume = ?, Weight = ?, IsControlAsset = ?, IsControlPack = ? WHERE Sku_Index = ?",
                    pstrBarcode1, pstrBarcode1, pdblQty_Per_Pallet, pdblUnit_Width, pdblUnit_Length, pdblUnit_Height, pdblUnit_Volume,
                    pdblUnitWeight_Index, pboolIsControlsAsset, pbooleanIsControlPack, pstrSKU_Index) > 0
    End Function
End Class
