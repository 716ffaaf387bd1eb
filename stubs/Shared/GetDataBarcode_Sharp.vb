' Stand-in for the WMS server (not the real one): the rules that split a combined barcode into model
' and serial number (ms_Barcode_Sharp, 1-based inclusive positions); pstrAnd is a WHERE fragment (AND ...).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetDataBarcode_Sharp(ByVal objsession As Session, ByVal pstrAnd As String) As DataSet
        Return Query("SELECT Barcode_Index, Description, Start_Model, End_Model, Start_Serial_No, End_Serial_No FROM ms_Barcode_Sharp WHERE 1 = 1 " &
                     pstrAnd & " ORDER BY Barcode_Index")
    End Function
End Class
