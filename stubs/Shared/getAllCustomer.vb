' Stand-in for the WMS server (not the real one): all customers (owners of the stock).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function getAllCustomer(ByVal objsession As Session) As DataSet
        Return Query("SELECT Customer_Index, Customer_Name FROM ms_Customer ORDER BY Customer_Id")
    End Function
End Class
