' Client-side proxy methods that forward calls to named operations of a SOAP web service over
' HTTP, through the inherited SoapHttpClientProtocol. Most operations come in three forms. The
' blocking form uses Invoke. The Begin/End pair uses BeginInvoke and EndInvoke, so the caller's
' thread is not held while the request travels. Each form packs its arguments into an Object array
' in signature order, with the session object always first, and reads the reply's return value
' from index 0 of the result array. All calls share the Url, Credentials and Timeout settings held
' in the protocol base, so one configured instance serves every operation here.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the confirm_Adjust operation without waiting for it. The returned IAsyncResult is
        ''' the only handle to the outcome and must later be passed to Endconfirm_Adjust on this
        ''' same instance. The callback, if given, runs once the response has arrived.
        ''' </summary>
        Public Function Beginconfirm_Adjust(ByVal objsession As Session, ByVal adjust_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation is looked up by this exact string, case included, so a misspelling
            ' still compiles but fails at run time. The two arguments go in the order the service
            ' declares them.
            Return Me.BeginInvoke("confirm_Adjust", New Object() {objsession, adjust_index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call begun by Beginconfirm_Adjust and yields the Boolean the service
        ''' returned.
        ''' </summary>
        Public Function Endconfirm_Adjust(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits if the request is still running. Any SOAP fault or transport error
            ' from the call is thrown here rather than at Begin time, so error handling belongs
            ' around this call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 holds the operation's return value; the remaining slots would hold out
            ' parameters, and this operation has none.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header to this URI. Wrapped style sends the arguments
        ''' as child elements of one insert_Adjust_Quantity element in the tempuri.org namespace.
        ''' Literal use adds no SOAP-encoding type tags, so the server must expect exactly this
        ''' namespace and element layout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/insert_Adjust_Quantity", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function insert_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal Location_Alias As String, ByVal sku_Barcode As String, ByVal piNewItem As Integer) As Boolean
            ' Seven arguments are sent in signature order. Count_1st_Total_Qty travels as an
            ' xs:double and piNewItem as an xs:int, so a count of 12.5 reaches the service as
            ' 12.5. The call blocks until the response arrives or the protocol Timeout elapses.
            Dim results() As Object = Me.Invoke("insert_Adjust_Quantity", New Object() {objsession, AdjustItemLocation_index, adjust_index, Count_1st_Total_Qty, Location_Alias, sku_Barcode, piNewItem})
            ' The Boolean result is unboxed from the Object slot at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous twin of insert_Adjust_Quantity, taking the same seven arguments plus a
        ''' callback and state. asyncState is handed back unchanged through IAsyncResult.AsyncState,
        ''' letting a shared callback tell requests apart.
        ''' </summary>
        Public Function Begininsert_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal Location_Alias As String, ByVal sku_Barcode As String, ByVal piNewItem As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array must list the same values in the same order as the blocking version.
            ' Reordering it would bind values to the wrong request elements.
            Return Me.BeginInvoke("insert_Adjust_Quantity", New Object() {objsession, AdjustItemLocation_index, adjust_index, Count_1st_Total_Qty, Location_Alias, sku_Barcode, piNewItem}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from Begininsert_Adjust_Quantity; faults raised by the
        ''' service surface at this point.
        ''' </summary>
        Public Function Endinsert_Adjust_Quantity(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for completion if needed, then returns the reply's value array.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' onBarcode is sent as a plain xs:boolean element after the three string keys. How it
        ''' changes the check is decided entirely by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChkAdjustByLocationBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChkAdjustByLocationBarcode(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal onBarcode As Boolean) As Boolean
            ' Five arguments in signature order; the call holds the current thread until the
            ' Boolean reply is parsed.
            Dim results() As Object = Me.Invoke("ChkAdjustByLocationBarcode", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode, onBarcode})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of ChkAdjustByLocationBarcode; end it with
        ''' EndChkAdjustByLocationBarcode to collect the result and any fault.
        ''' </summary>
        Public Function BeginChkAdjustByLocationBarcode(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal onBarcode As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order matches the blocking call so both forms produce identical requests.
            Return Me.BeginInvoke("ChkAdjustByLocationBarcode", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode, onBarcode}, callback, asyncState)
        End Function
        
        Public Function EndChkAdjustByLocationBarcode(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Blocks here if the check has not finished yet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns a DataSet rebuilt from the response XML. Its table and column names come from
        ''' the server, so code reading it depends on names chosen there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTagNoByAdjustByLocationBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTagNoByAdjustByLocationBarcode(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As System.Data.DataSet
            ' The three keys are sent as separate string elements, so an empty string and Nothing
            ' are serialized differently and may be treated differently by the service.
            Dim results() As Object = Me.Invoke("GetTagNoByAdjustByLocationBarcode", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode})
            ' CType on a reference type is a checked cast. If index 0 held a String, for example,
            ' this line would throw InvalidCastException rather than convert.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts GetTagNoByAdjustByLocationBarcode asynchronously with the same three lookup keys
        ''' as the blocking version.
        ''' </summary>
        Public Function BeginGetTagNoByAdjustByLocationBarcode(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTagNoByAdjustByLocationBarcode", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode}, callback, asyncState)
        End Function
        
        Public Function EndGetTagNoByAdjustByLocationBarcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Passing an IAsyncResult from a different operation here returns that operation's
            ' results, and the DataSet cast below then throws if the value types differ.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The unusual casing in the operation name is part of the wire contract. The SOAPAction
        ''' URI, the wrapper element and the Invoke string all have to match the service character
        ''' for character.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getAdjustItemLocationIndex_NoITem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAdjustItemLocationIndex_NoITem(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As System.Data.DataSet
            ' Same key triple as GetTagNoByAdjustByLocationBarcode, but sent to a different
            ' operation, so the returned rows follow that operation's query.
            Dim results() As Object = Me.Invoke("getAdjustItemLocationIndex_NoITem", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form; pair it with EndgetAdjustItemLocationIndex_NoITem using the returned
        ''' handle.
        ''' </summary>
        Public Function BegingetAdjustItemLocationIndex_NoITem(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getAdjustItemLocationIndex_NoITem", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode}, callback, asyncState)
        End Function
        
        Public Function EndgetAdjustItemLocationIndex_NoITem(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Any fault raised by the service for this lookup is thrown from this EndInvoke call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Unlike its neighbours, this operation is keyed by pSku_Index and pLocation_Alias and
        ''' takes no adjust index, so the caller must already hold the SKU index rather than a
        ''' barcode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetItemStatus_Adjust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemStatus_Adjust(ByVal objsession As Session, ByVal pSku_Index As String, ByVal pLocation_Alias As String) As System.Data.DataSet
            ' Three arguments, session first, matching the order the service declares.
            Dim results() As Object = Me.Invoke("GetItemStatus_Adjust", New Object() {objsession, pSku_Index, pLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetItemStatus_Adjust with the same SKU-index and location keys.
        ''' </summary>
        Public Function BeginGetItemStatus_Adjust(ByVal objsession As Session, ByVal pSku_Index As String, ByVal pLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetItemStatus_Adjust", New Object() {objsession, pSku_Index, pLocation_Alias}, callback, asyncState)
        End Function
        
        Public Function EndGetItemStatus_Adjust(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The checked cast to DataSet throws if the reply's first value is some other type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns the item-location rows for one adjust index, location and barcode as a DataSet
        ''' shaped by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjustItemLocation_SKU", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjustItemLocation_SKU(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As System.Data.DataSet
            ' Blocks until the DataSet is received and deserialized.
            Dim results() As Object = Me.Invoke("GetAdjustItemLocation_SKU", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form; the same four values must be supplied in the same order.
        ''' </summary>
        Public Function BeginGetAdjustItemLocation_SKU(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjustItemLocation_SKU", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes BeginGetAdjustItemLocation_SKU and returns the DataSet from result slot 0.
        ''' </summary>
        Public Function EndGetAdjustItemLocation_SKU(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Narrows the GetAdjustItemLocation_SKU lookup with a fifth key, pItemStatus_Index, sent
        ''' as its own element after the barcode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjustItemLocation_SKU_ItemStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjustItemLocation_SKU_ItemStatus(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal pItemStatus_Index As String) As System.Data.DataSet
            ' Dropping or reordering pItemStatus_Index here would shift it into another element's
            ' place in the request.
            Dim results() As Object = Me.Invoke("GetAdjustItemLocation_SKU_ItemStatus", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode, pItemStatus_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form taking the same five keys plus callback and state.
        ''' </summary>
        Public Function BeginGetAdjustItemLocation_SKU_ItemStatus(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal pItemStatus_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjustItemLocation_SKU_ItemStatus", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode, pItemStatus_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetAdjustItemLocation_SKU_ItemStatus(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Waits for the reply and rethrows any fault from the service.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a single String rather than a DataSet. The value is passed through exactly as
        ''' the service produced it, with no parsing on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SuggestPutAwayLastLoc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SuggestPutAwayLastLoc(ByVal objsession As Session, ByVal pSKU_Index As String, ByVal pItemStatus_Index As String) As String
            ' Sends the SKU index and item-status index; no location is supplied, so choosing one
            ' is left to the service.
            Dim results() As Object = Me.Invoke("SuggestPutAwayLastLoc", New Object() {objsession, pSKU_Index, pItemStatus_Index})
            ' CType of an Object holding a String is a plain reference cast, so the text is
            ' returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of SuggestPutAwayLastLoc; the callback receives asyncState back
        ''' through the IAsyncResult.
        ''' </summary>
        Public Function BeginSuggestPutAwayLastLoc(ByVal objsession As Session, ByVal pSKU_Index As String, ByVal pItemStatus_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SuggestPutAwayLastLoc", New Object() {objsession, pSKU_Index, pItemStatus_Index}, callback, asyncState)
        End Function
        
        Public Function EndSuggestPutAwayLastLoc(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke yields the same one-element value array as the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Needs only the session and the scanned barcode, so it can run before any adjust document
        ''' is chosen.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_DetailByBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_DetailByBarcode(ByVal objsession As Session, ByVal pSku_Barcode As String) As System.Data.DataSet
            ' Two arguments, session then barcode.
            Dim results() As Object = Me.Invoke("GetSKU_DetailByBarcode", New Object() {objsession, pSku_Barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking barcode lookup, ended by EndGetSKU_DetailByBarcode.
        ''' </summary>
        Public Function BeginGetSKU_DetailByBarcode(ByVal objsession As Session, ByVal pSku_Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSKU_DetailByBarcode", New Object() {objsession, pSku_Barcode}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_DetailByBarcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast is checked and throws on a non-DataSet value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Fetches data for one adjust document identified by pAdjust_Index, returned as a
        ''' server-shaped DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjust_Document", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjust_Document(ByVal objsession As Session, ByVal pAdjust_Index As String) As System.Data.DataSet
            ' Blocks until the whole DataSet has been transferred and rebuilt, so large replies
            ' hold the caller longer.
            Dim results() As Object = Me.Invoke("GetAdjust_Document", New Object() {objsession, pAdjust_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form keyed only by pAdjust_Index.
        ''' </summary>
        Public Function BeginGetAdjust_Document(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjust_Document", New Object() {objsession, pAdjust_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetAdjust_Document(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Faults from the document lookup are raised here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns an Integer whose values are defined by the service. This proxy only unboxes the
        ''' value and does not interpret it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckBarcodeAdjust_IN_System", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckBarcodeAdjust_IN_System(ByVal objsession As Session, ByVal pstrBarcode As String) As Integer
            ' Sends the session and the barcode string as the two wrapped elements.
            Dim results() As Object = Me.Invoke("CheckBarcodeAdjust_IN_System", New Object() {objsession, pstrBarcode})
            ' CType unboxes the Int32 carried in slot 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the barcode check; pair it with EndCheckBarcodeAdjust_IN_System.
        ''' </summary>
        Public Function BeginCheckBarcodeAdjust_IN_System(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckBarcodeAdjust_IN_System", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndCheckBarcodeAdjust_IN_System(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unboxes the Integer result once EndInvoke has returned.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Returns an Integer status for pstrOrder_NO; the meaning of each value is set by the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GET_Status_Order_NO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GET_Status_Order_NO(ByVal objsession As Session, ByVal pstrOrder_NO As String) As Integer
            ' Two arguments, session then order number, in the order the service declares.
            Dim results() As Object = Me.Invoke("GET_Status_Order_NO", New Object() {objsession, pstrOrder_NO})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GET_Status_Order_NO.
        ''' </summary>
        Public Function BeginGET_Status_Order_NO(ByVal objsession As Session, ByVal pstrOrder_NO As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GET_Status_Order_NO", New Object() {objsession, pstrOrder_NO}, callback, asyncState)
        End Function
        
        Public Function EndGET_Status_Order_NO(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until the status reply arrives if the call has not yet completed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' pandWhere is forwarded as an ordinary string element, unchanged. How it narrows the rows
        ''' is determined only by the service, so its required format comes from there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Adjust_Detail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Adjust_Detail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String) As System.Data.DataSet
            ' Session, adjust index and pandWhere are sent in that order.
            Dim results() As Object = Me.Invoke("Adjust_Detail", New Object() {objsession, pAdjust_Index, pandWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same three arguments.
        ''' </summary>
        Public Function BeginAdjust_Detail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Adjust_Detail", New Object() {objsession, pAdjust_Index, pandWhere}, callback, asyncState)
        End Function
        
        Public Function EndAdjust_Detail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' The reply's value array is read once the call finishes; any server fault is thrown
            ' here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as Adjust_Detail but names a different operation. Swapping the
        ''' two operation strings would silently swap which result set the caller receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Adjust_HeaderDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Adjust_HeaderDetail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String) As System.Data.DataSet
            ' The operation name string, not the method name, decides which server routine runs.
            Dim results() As Object = Me.Invoke("Adjust_HeaderDetail", New Object() {objsession, pAdjust_Index, pandWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of Adjust_HeaderDetail.
        ''' </summary>
        Public Function BeginAdjust_HeaderDetail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pandWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Adjust_HeaderDetail", New Object() {objsession, pAdjust_Index, pandWhere}, callback, asyncState)
        End Function
        
        Public Function EndAdjust_HeaderDetail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Checked cast of slot 0 to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Differs from Adjust_Detail by taking no pandWhere argument, so the caller cannot narrow
        ''' the rows through this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjust_Detail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjust_Detail(ByVal objsession As Session, ByVal pAdjust_Index As String) As System.Data.DataSet
            ' Only the session and adjust index are sent.
            Dim results() As Object = Me.Invoke("GetAdjust_Detail", New Object() {objsession, pAdjust_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form, ended by EndGetAdjust_Detail.
        ''' </summary>
        Public Function BeginGetAdjust_Detail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjust_Detail", New Object() {objsession, pAdjust_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetAdjust_Detail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keyed by adjust index, location alias and barcode, like the item-location lookups above,
        ''' but sent to its own operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjust_ItemDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjust_ItemDetail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String) As System.Data.DataSet
            ' Four arguments in signature order; the call blocks until the DataSet arrives.
            Dim results() As Object = Me.Invoke("GetAdjust_ItemDetail", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same four keys.
        ''' </summary>
        Public Function BeginGetAdjust_ItemDetail(ByVal objsession As Session, ByVal pAdjust_Index As String, ByVal pLocation_Alias As String, ByVal pSku_Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjust_ItemDetail", New Object() {objsession, pAdjust_Index, pLocation_Alias, pSku_Barcode}, callback, asyncState)
        End Function
        
        Public Function EndGetAdjust_ItemDetail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the DataSet taken from result slot 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns the service's String reply for one withdraw index unchanged; any meaning of its
        ''' content is defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConfirmWithdraw", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConfirmWithdraw(ByVal objsession As Session, ByVal strWithdraw_Index As String) As String
            ' Sends the session and strWithdraw_Index, then blocks for the reply.
            Dim results() As Object = Me.Invoke("ConfirmWithdraw", New Object() {objsession, strWithdraw_Index})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of ConfirmWithdraw; any fault from the service appears at
        ''' EndConfirmWithdraw.
        ''' </summary>
        Public Function BeginConfirmWithdraw(ByVal objsession As Session, ByVal strWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ConfirmWithdraw", New Object() {objsession, strWithdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndConfirmWithdraw(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reference cast of slot 0 to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one withdraw index and returns the Boolean produced by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePickWithdraw_Status", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePickWithdraw_Status(ByVal objsession As Session, ByVal strWithdraw_Index As String) As Boolean
            ' Two arguments, session then withdraw index.
            Dim results() As Object = Me.Invoke("UpdatePickWithdraw_Status", New Object() {objsession, strWithdraw_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of UpdatePickWithdraw_Status.
        ''' </summary>
        Public Function BeginUpdatePickWithdraw_Status(ByVal objsession As Session, ByVal strWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdatePickWithdraw_Status", New Object() {objsession, strWithdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndUpdatePickWithdraw_Status(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Completes the call and rethrows any fault raised by the service.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Keyed by a single withdraw item-location index, so it addresses one line rather than the
        ''' whole withdraw document handled by UpdatePickWithdraw_Status.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePickWithdrawItemLocation_Status", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePickWithdrawItemLocation_Status(ByVal objsession As Session, ByVal strWithdrawItemLocation_Index As String) As Boolean
            ' Session first, then the item-location index, matching the service's parameter order.
            Dim results() As Object = Me.Invoke("UpdatePickWithdrawItemLocation_Status", New Object() {objsession, strWithdrawItemLocation_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form; end it with EndUpdatePickWithdrawItemLocation_Status on the same
        ''' instance.
        ''' </summary>
        Public Function BeginUpdatePickWithdrawItemLocation_Status(ByVal objsession As Session, ByVal strWithdrawItemLocation_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdatePickWithdrawItemLocation_Status", New Object() {objsession, strWithdrawItemLocation_Index}, callback, asyncState)
        End Function
        
        Public Function EndUpdatePickWithdrawItemLocation_Status(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Waits for the reply if needed; transport errors and SOAP faults surface here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unboxes the Boolean result returned by the service.
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
