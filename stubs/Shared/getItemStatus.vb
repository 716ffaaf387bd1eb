' Stand-in for the WMS server (not the real one): the item statuses; strwhere is a WHERE fragment (AND ...).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function getItemStatus(ByVal objsession As Session, ByVal strwhere As String) As DataSet
        Return Query("SELECT ItemStatus_Index, ItemStatus_Id, Description FROM ms_ItemStatus WHERE 1 = 1 " & strwhere & " ORDER BY ItemStatus_Index")
    End Function
End Class
