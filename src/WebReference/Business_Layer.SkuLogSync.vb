' Exposes a set of remote SOAP operations as ordinary methods on a client proxy that inherits
' SoapHttpClientProtocol. Each operation has a synchronous method and a Begin/End pair. The
' synchronous method packs its arguments into an object array, calls Invoke and casts the first
' returned element. The Begin/End pair splits the same call around BeginInvoke and EndInvoke, and
' because it passes the same operation name string, it reuses the SOAP settings declared on the
' synchronous method. Most operations forward a Session object unchanged as their first argument,
' and some take no arguments at all. These members keep no state of their own, so the only shared
' state is the inherited connection settings, such as Url and Timeout.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetStatusItem without blocking the caller. BeginInvoke finds the SOAP settings by
        ''' the name string, so that string must equal the name of the proxy's synchronous method
        ''' that carries the SoapDocumentMethod attribute. The returned IAsyncResult is the only
        ''' handle for collecting the result later.
        ''' </summary>
        Public Function BeginGetStatusItem(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetStatusItem", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes a call started by BeginGetStatusItem and needs the exact IAsyncResult that
        ''' Begin returned. If the response has not arrived yet, this blocks until it does. A SOAP
        ''' fault from the server is thrown here, not in Begin.
        ''' </summary>
        Public Function EndGetStatusItem(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' DirectCast requires the returned object to already be a DataSet or a subclass, and
            ' throws InvalidCastException otherwise. A Nothing result passes through as Nothing,
            ' so check it before reading Tables.
            Return DirectCast(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The attribute controls how the call goes on the wire. It sets the SOAPAction header and
        ''' the namespaces of the request and response wrappers. Literal use sends the XML exactly
        ''' as the schema describes it, and Wrapped style puts all parameters inside one element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSizeDescBySideId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSizeDescBySideId(ByVal objsession As Session, ByVal SizeId As String) As String
            ' Blocks the calling thread for the whole HTTP round trip. Invoke matches array
            ' elements to the method's parameters by position, so objsession must come first and
            ' SizeId second, as in the signature.
            Dim results() As Object = Me.Invoke("GetSizeDescBySideId", New Object() {objsession, SizeId})
            ' results(0) holds the operation's return value. CType to String leaves a Nothing
            ' value as Nothing rather than turning it into an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends the same request as GetSizeDescBySideId but returns at once. The callback, if not
        ''' Nothing, runs when the response arrives, and asyncState reaches it through
        ''' IAsyncResult.AsyncState so the caller can tell concurrent calls apart.
        ''' </summary>
        Public Function BeginGetSizeDescBySideId(ByVal objsession As Session, ByVal SizeId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSizeDescBySideId", New Object() {objsession, SizeId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call once for each Begin, usually from inside the callback, passing the value that
        ''' BeginGetSizeDescBySideId returned.
        ''' </summary>
        Public Function EndGetSizeDescBySideId(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This is the SOAPAction the service must recognise. Editing it changes which server
        ''' operation receives the request, even though the name passed to Invoke stays the same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPO_Item", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPO_Item(ByVal objsession As Session, ByVal pstrPO_Index As String) As System.Data.DataSet
            ' Invoke looks up the SOAP metadata by this literal name among the class's attributed
            ' methods. If the VB method is renamed without changing the string, or the reverse,
            ' the call fails at run time, not at compile time. pstrPO_Index is sent as text
            ' exactly as given.
            Dim results() As Object = Me.Invoke("GetPO_Item", New Object() {objsession, pstrPO_Index})
            ' The DataSet is rebuilt from the XML in the response, so its tables and columns are
            ' whatever the service emitted for this call.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPO_Item(ByVal objsession As Session, ByVal pstrPO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A server fault is not raised here; EndGetPO_Item rethrows it when the result is
            ' collected.
            Return Me.BeginInvoke("GetPO_Item", New Object() {objsession, pstrPO_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same DataSet that GetPO_Item would. Calling it before the callback fires
        ''' simply waits for the response.
        ''' </summary>
        Public Function EndGetPO_Item(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' For a reference type like DataSet, CType acts as a plain cast, as DirectCast does in
            ' EndGetStatusItem: a wrong type throws, and Nothing stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_Barcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_Barcode(ByVal objsession As Session, ByVal pstrBarcode As String) As System.Data.DataSet
            ' No trimming or checking is done before sending, so an empty or Nothing barcode is
            ' serialized and sent as is.
            Dim results() As Object = Me.Invoke("GetSKU_By_Barcode", New Object() {objsession, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSKU_By_Barcode(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same two-element argument array as the synchronous GetSKU_By_Barcode, so both
            ' request forms stay identical.
            Return Me.BeginInvoke("GetSKU_By_Barcode", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_By_Barcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A failed lookup comes back as whatever DataSet or Nothing the service returns. This
            ' method adds no empty-result check of its own.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDefalut_ItemStatus_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefalut_ItemStatus_Index(ByVal objsession As Session, ByVal pstrDocumentType_Index As String) As String
            ' The answer comes back as a String with no numeric conversion. Callers that need a
            ' number must parse it themselves and handle Nothing.
            Dim results() As Object = Me.Invoke("GetDefalut_ItemStatus_Index", New Object() {objsession, pstrDocumentType_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetDefalut_ItemStatus_Index(ByVal objsession As Session, ByVal pstrDocumentType_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' pstrDocumentType_Index is sent verbatim, with the session first, in the same order
            ' as the synchronous method.
            Return Me.BeginInvoke("GetDefalut_ItemStatus_Index", New Object() {objsession, pstrDocumentType_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetDefalut_ItemStatus_Index(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Yields Nothing if the response carried no value, as in the synchronous version.
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReason", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReason(ByVal objsession As Session) As System.Data.DataSet
            ' The argument array has one element because the operation declares one parameter. The
            ' count and order in the array must match the signature, or serialization fails.
            Dim results() As Object = Me.Invoke("GetReason", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetReason(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Like BeginGetStatusItem, it carries only objsession in the argument array.
            Return Me.BeginInvoke("GetReason", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetReason(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Completes BeginGetReason; the DataSet cast follows the same rules as in
            ' EndGetPO_Item.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_SKU_ID_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_SKU_ID_Sharp(ByVal objsession As Session, ByVal pstrSKU_ID As String) As System.Data.DataSet
            ' pstrSKU_ID is passed through untouched; any formatting of the identifier must happen
            ' before this call.
            Dim results() As Object = Me.Invoke("GetSKU_By_SKU_ID_Sharp", New Object() {objsession, pstrSKU_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSKU_By_SKU_ID_Sharp(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form of GetSKU_By_SKU_ID_Sharp, with the identical name string, so both
            ' forms share one SOAP definition.
            Return Me.BeginInvoke("GetSKU_By_SKU_ID_Sharp", New Object() {objsession, pstrSKU_ID}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_By_SKU_ID_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' An exception thrown by the service during GetSKU_By_SKU_ID_Sharp appears here as a
            ' SoapException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_Withdraw_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_Withdraw_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' Identified by pstrWithdraw_Index rather than an order or barcode. The value is sent
            ' as a string with no conversion.
            Dim results() As Object = Me.Invoke("GetSKU_By_Withdraw_LP", New Object() {objsession, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSKU_By_Withdraw_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns as soon as the request is queued, so the caller's thread is free during the
            ' network wait.
            Return Me.BeginInvoke("GetSKU_By_Withdraw_LP", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_By_Withdraw_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Collects the DataSet from BeginGetSKU_By_Withdraw_LP and blocks if it is not ready
            ' yet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_SKU_ID_Like_Search", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_SKU_ID_Like_Search(ByVal objsession As Session, ByVal pstrSKU_ID As String) As System.Data.DataSet
            ' Any pattern or wildcard characters in pstrSKU_ID reach the service unchanged,
            ' because no escaping happens on this side.
            Dim results() As Object = Me.Invoke("GetSKU_By_SKU_ID_Like_Search", New Object() {objsession, pstrSKU_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSKU_By_SKU_ID_Like_Search(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name as the synchronous search, so one attribute serves both
            ' forms.
            Return Me.BeginInvoke("GetSKU_By_SKU_ID_Like_Search", New Object() {objsession, pstrSKU_ID}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_By_SKU_ID_Like_Search(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The rows returned depend entirely on the service's matching rules; this method only
            ' casts the result.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Delete_Order_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete_Order_Sharp(ByVal objsession As Session, ByVal pstrOrder_Index As String) As Boolean
            ' This call blocks until the service replies. Any exception during it means the
            ' outcome is not known to the caller.
            Dim results() As Object = Me.Invoke("Delete_Order_Sharp", New Object() {objsession, pstrOrder_Index})
            ' CType converts the boxed result to Boolean. If the value is Nothing, it converts to
            ' False, so an empty reply and a False reply look the same.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginDelete_Order_Sharp(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The order index is the only argument besides the session, in the same order as the
            ' synchronous method.
            Return Me.BeginInvoke("Delete_Order_Sharp", New Object() {objsession, pstrOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndDelete_Order_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Applies the same Boolean conversion, including Nothing becoming False, to the
            ' deferred result.
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetServerDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServerDate(ByVal objsession As Session) As String
            ' The date arrives as a String and is not parsed here. Its format is whatever the
            ' service produces, so parse it with that format in mind rather than the client's
            ' culture.
            Dim results() As Object = Me.Invoke("GetServerDate", New Object() {objsession})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetServerDate(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form of GetServerDate. The string is still returned unparsed by
            ' EndGetServerDate.
            Return Me.BeginInvoke("GetServerDate", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetServerDate(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the raw date text, or Nothing if the response held no value.
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Audit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Audit(ByVal objsession As Session, ByVal TypeLog As Integer, ByVal Description As String, ByVal Document_Index As String, ByVal Document_No As String)
            ' The operation returns nothing, so Invoke's result array is ignored. The five values
            ' are sent in signature order, with TypeLog serialized as an integer and the rest as
            ' strings.
            Me.Invoke("Audit", New Object() {objsession, TypeLog, Description, Document_Index, Document_No})
        End Sub
        
        Public Function BeginAudit(ByVal objsession As Session, ByVal TypeLog As Integer, ByVal Description As String, ByVal Document_Index As String, ByVal Document_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The five arguments plus callback and state are forwarded in the same order as in
            ' Audit. Reordering them here alone would send mismatched data.
            Return Me.BeginInvoke("Audit", New Object() {objsession, TypeLog, Description, Document_Index, Document_No}, callback, asyncState)
        End Function
        
        Public Sub EndAudit(ByVal asyncResult As System.IAsyncResult)
            ' Returns nothing, but must still be called, because this is where a fault from the
            ' Audit call is thrown. Skipping it hides failures.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ATest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ATest(ByVal TypeLog As Integer)
            ' The only operation here whose single argument is an Integer with no session object.
            Me.Invoke("ATest", New Object() {TypeLog})
        End Sub
        
        Public Function BeginATest(ByVal TypeLog As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form of ATest with the same one-element array.
            Return Me.BeginInvoke("ATest", New Object() {TypeLog}, callback, asyncState)
        End Function
        
        Public Sub EndATest(ByVal asyncResult As System.IAsyncResult)
            ' Collects completion of ATest and surfaces any fault; there is no return value.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Log_Start_Receiving", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Insert_Log_Start_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String)
            ' The three-element array carries the session, the order index and the order number in
            ' signature order. The operation returns no value to check.
            Me.Invoke("Insert_Log_Start_Receiving", New Object() {objsession, pstrOrder_Index, pstrOrder_No})
        End Sub
        
        Public Function BeginInsert_Log_Start_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous counterpart with the same three values. Completion must be confirmed
            ' through EndInsert_Log_Start_Receiving.
            Return Me.BeginInvoke("Insert_Log_Start_Receiving", New Object() {objsession, pstrOrder_Index, pstrOrder_No}, callback, asyncState)
        End Function
        
        Public Sub EndInsert_Log_Start_Receiving(ByVal asyncResult As System.IAsyncResult)
            ' Returns nothing but rethrows a server fault, so call it even when no result is
            ' needed.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Log_Confirm_Receiving", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Insert_Log_Confirm_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String)
            ' Same three-argument shape as Insert_Log_Start_Receiving, sent under its own
            ' operation name and SOAPAction.
            Me.Invoke("Insert_Log_Confirm_Receiving", New Object() {objsession, pstrOrder_Index, pstrOrder_No})
        End Sub
        
        Public Function BeginInsert_Log_Confirm_Receiving(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form; the order of the index and number must match the synchronous method.
            Return Me.BeginInvoke("Insert_Log_Confirm_Receiving", New Object() {objsession, pstrOrder_Index, pstrOrder_No}, callback, asyncState)
        End Function
        
        Public Sub EndInsert_Log_Confirm_Receiving(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Log_Start_Putaway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Insert_Log_Start_Putaway(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String)
            ' Another void logging operation taking order index and number, dispatched by its own
            ' name string.
            Me.Invoke("Insert_Log_Start_Putaway", New Object() {objsession, pstrOrder_Index, pstrOrder_No})
        End Sub
        
        Public Function BeginInsert_Log_Start_Putaway(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns immediately; completion and any fault are observed through
            ' EndInsert_Log_Start_Putaway.
            Return Me.BeginInvoke("Insert_Log_Start_Putaway", New Object() {objsession, pstrOrder_Index, pstrOrder_No}, callback, asyncState)
        End Function
        
        Public Sub EndInsert_Log_Start_Putaway(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Log_Start_Picking", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Insert_Log_Start_Picking(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrWithdraw_No As String)
            ' Takes withdraw identifiers instead of order identifiers, but uses the same
            ' three-element layout.
            Me.Invoke("Insert_Log_Start_Picking", New Object() {objsession, pstrWithdraw_Index, pstrWithdraw_No})
        End Sub
        
        Public Function BeginInsert_Log_Start_Picking(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrWithdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the withdraw index and number in the same positions as the synchronous call.
            Return Me.BeginInvoke("Insert_Log_Start_Picking", New Object() {objsession, pstrWithdraw_Index, pstrWithdraw_No}, callback, asyncState)
        End Function
        
        Public Sub EndInsert_Log_Start_Picking(ByVal asyncResult As System.IAsyncResult)
            ' Completes the picking log call; any exception here means the server did not accept
            ' it.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Log_Start_Load", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Insert_Log_Start_Load(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrder_No As String)
            ' Uses sales-order identifiers in the same session, index, number layout as the other
            ' logging calls.
            Me.Invoke("Insert_Log_Start_Load", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrder_No})
        End Sub
        
        Public Function BeginInsert_Log_Start_Load(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form of Insert_Log_Start_Load with identical argument order.
            Return Me.BeginInvoke("Insert_Log_Start_Load", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Sub EndInsert_Log_Start_Load(ByVal asyncResult As System.IAsyncResult)
            ' The last void End method here; like the others, it serves only to finish the call
            ' and surface faults.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadUserToMobile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadUserToMobile() As System.Data.DataSet
            ' New Object(-1) {} builds a zero-length array with upper bound -1, which tells Invoke
            ' the operation has no parameters. The wrapped request element is sent empty.
            Dim results() As Object = Me.Invoke("LoadUserToMobile", New Object(-1) {})
            ' The whole reply DataSet is deserialized before this returns, so large results hold
            ' the caller until fully read.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoadUserToMobile(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes the same empty array. A Nothing array instead would not match the
            ' parameterless definition.
            Return Me.BeginInvoke("LoadUserToMobile", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndLoadUserToMobile(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Completes BeginLoadUserToMobile; the cast follows the same DataSet rules as the
            ' other End methods.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadBranchToMobile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadBranchToMobile() As System.Data.DataSet
            ' Parameterless like LoadUserToMobile, so no session object is sent.
            Dim results() As Object = Me.Invoke("LoadBranchToMobile", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoadBranchToMobile(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form with the same zero-length argument array.
            Return Me.BeginInvoke("LoadBranchToMobile", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndLoadBranchToMobile(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSyncDataTagFromPutAway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSyncDataTagFromPutAway() As System.Data.DataSet
            ' No arguments are sent; the DataSet returned is entirely decided by the service.
            Dim results() As Object = Me.Invoke("GetSyncDataTagFromPutAway", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSyncDataTagFromPutAway(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form, still with an empty argument array.
            Return Me.BeginInvoke("GetSyncDataTagFromPutAway", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetSyncDataTagFromPutAway(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadSynDataFromPutAway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadSynDataFromPutAway(ByVal MoblieData As System.Data.DataSet) As System.Data.DataSet
            ' The whole DataSet, with its tables and rows, is serialized into the request body, so
            ' the request grows with the data uploaded. The reply is a new DataSet built from the
            ' response, not the object passed in.
            Dim results() As Object = Me.Invoke("UploadSynDataFromPutAway", New Object() {MoblieData})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginUploadSynDataFromPutAway(ByVal MoblieData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The DataSet is serialized when the request is sent, so it should not be changed
            ' until the call completes.
            Return Me.BeginInvoke("UploadSynDataFromPutAway", New Object() {MoblieData}, callback, asyncState)
        End Function
        
        Public Function EndUploadSynDataFromPutAway(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the response DataSet, which is separate from the uploaded one.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Test999", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Test999() As String
            ' No arguments; the reply is cast to String, with Nothing kept as Nothing.
            Dim results() As Object = Me.Invoke("Test999", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginTest999(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Deferred form with the same empty argument array.
            Return Me.BeginInvoke("Test999", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndTest999(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getLocation_Index_Alias_From_Config_Key_DEFUALT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLocation_Index_Alias_From_Config_Key_DEFUALT(ByVal objsession As Session, ByVal pConfig_Key As String) As String()
            ' The response element must deserialize into a string array for the cast on the next
            ' line to work.
            Dim results() As Object = Me.Invoke("getLocation_Index_Alias_From_Config_Key_DEFUALT", New Object() {objsession, pConfig_Key})
            ' CType to String() keeps Nothing as Nothing when the service returns no array, so
            ' test for it before indexing elements.
            Return CType(results(0),String())
        End Function
        
        Public Function BegingetLocation_Index_Alias_From_Config_Key_DEFUALT(ByVal objsession As Session, ByVal pConfig_Key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin name adds the prefix to the lower-case operation name as it stands. The
            ' string passed must still match the synchronous method exactly, including case.
            Return Me.BeginInvoke("getLocation_Index_Alias_From_Config_Key_DEFUALT", New Object() {objsession, pConfig_Key}, callback, asyncState)
        End Function
        
        Public Function EndgetLocation_Index_Alias_From_Config_Key_DEFUALT(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same array cast as the synchronous form; a zero-length array and Nothing are
            ' separate results that callers must each handle.
            Return CType(results(0),String())
        End Function
    End Class
    
End Namespace
