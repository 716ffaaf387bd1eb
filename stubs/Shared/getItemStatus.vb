' Stand-in for the WMS server (not the real one): the item statuses; strwhere is a WHERE fragment (AND ...).
Imports WmsStandIn.WebReference

Partial Public Class Service
    ' The first status in the seed's order (GOOD), for stock that comes with none.
    Private Const FirstItemStatus As String = "(SELECT MIN(ItemStatus_Index) FROM ms_ItemStatus)"

    Public Function getItemStatus(ByVal objsession As Session, ByVal strwhere As String) As DataSet
        Return Query("SELECT ItemStatus_Index, ItemStatus_Id, Description FROM ms_ItemStatus WHERE 1 = 1 " & strwhere & " ORDER BY ItemStatus_Index")
    End Function
End Class
