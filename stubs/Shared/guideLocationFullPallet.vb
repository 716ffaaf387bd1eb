' Stand-in for the WMS server (not the real one): the first empty location (no stock in it) that can bear
' the weight of a full pallet, or "". Reserve (the tag's reserve flag) changes nothing here.
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function guideLocationFullPallet(ByVal objsession As Session, ByVal Sku_Index As String, ByVal Weight As String, ByVal Reserve As Integer) As String
        Return CStr(If(Scalar("SELECT Location_Alias FROM ms_Location l WHERE Max_Weight >= ? AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance b " &
                              "WHERE b.Location_Index = l.Location_Index AND b.Qty_Bal > 0) ORDER BY Location_Alias", Val(Weight)), ""))
    End Function
End Class
