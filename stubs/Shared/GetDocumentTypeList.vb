' Stand-in for the WMS server (not the real one): the document types of a process; pstrAnd is a WHERE fragment (AND ...).
Imports WmsStandIn.WebReference

Partial Public Class Service
    Public Function GetDocumentTypeList(ByVal objsession As Session, ByVal pintProcess_ID As Integer, ByVal pstrAnd As String) As DataSet
        Return Query("SELECT DocumentType_Index, Description FROM ms_DocumentType WHERE Process_Id = ? " & pstrAnd & " ORDER BY DocumentType_Index", pintProcess_ID)
    End Function
End Class
