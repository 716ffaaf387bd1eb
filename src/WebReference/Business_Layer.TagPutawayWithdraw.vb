' Forwards warehouse operations to a remote SOAP web service, covering tag lookups, putaway, order
' status, and withdraw picking, handover and confirmation. Each public method packs its arguments
' into an object array and hands them, with an operation name, to the inherited
' SoapHttpClientProtocol. That base class serializes the array as a document/literal wrapped
' request, sends it, and returns the deserialized response elements, of which the first is cast to
' the method's return type. Most operations come as a blocking method plus a Begin/End pair, and
' the IAsyncResult from Begin must be passed to the matching End. Every call sends a Session
' object as its first argument, so callers need one before any request.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the CheckMultiBarcode_Promotion request on a background I/O path and returns at
        ''' once. BeginInvoke looks up the operation's SOAP metadata by this name among methods of
        ''' this class that carry the SOAP method attribute, so the string has to stay in step with
        ''' that method's name.
        ''' </summary>
        Public Function BeginCheckMultiBarcode_Promotion(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array is matched to parameters by position, not by name, so the order session,
            ' SKU index, barcode must match the declared parameter order of the named operation.
            Return Me.BeginInvoke("CheckMultiBarcode_Promotion", New Object() {objsession, pstrSku_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the request started by BeginCheckMultiBarcode_Promotion finishes, and
        ''' rethrows any transport or SOAP fault raised during it. It must receive the exact
        ''' IAsyncResult returned by that Begin call.
        ''' </summary>
        Public Function EndCheckMultiBarcode_Promotion(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the response slot holds Nothing, CType turns it into False, so a missing value
            ' reads the same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction header and the request and response namespaces.
        ''' Literal plus Wrapped means the request body is one element named after the operation,
        ''' with a child element per parameter named after that parameter. Renaming objsession,
        ''' pstrSku_Index or pstrBarcode therefore changes the XML sent, and the service would no
        ''' longer bind those values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSKU_By_Barcode_Mutiple", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSKU_By_Barcode_Mutiple(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives or the inherited Timeout
            ' elapses. A fault returned by the server surfaces here as a SoapException, not as a
            ' return value.
            Dim results() As Object = Me.Invoke("CheckSKU_By_Barcode_Mutiple", New Object() {objsession, pstrSku_Index, pstrBarcode})
            ' A DataSet result passes through unchanged, so Nothing comes back as Nothing. Callers
            ' should check it before reading its Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckSKU_By_Barcode_Mutiple(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This uses the same operation name as the blocking call above, so both share that
            ' method's attribute and parameter list when the request is built.
            Return Me.BeginInvoke("CheckSKU_By_Barcode_Mutiple", New Object() {objsession, pstrSku_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke waits if the call is still running. Calling End twice, or with a result from a
        ''' different Begin method, is not supported by the base class.
        ''' </summary>
        Public Function EndCheckSKU_By_Barcode_Mutiple(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetSkuIndex sends one lookup string after the session and gets one string back.
        ''' pstrSku_Id becomes the element name of the second argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSkuIndex", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSkuIndex(ByVal objsession As Session, ByVal pstrSku_Id As String) As String
            Dim results() As Object = Me.Invoke("GetSkuIndex", New Object() {objsession, pstrSku_Id})
            ' CType on a String slot is a plain reference cast, so an empty or absent response
            ' element gives an empty string or Nothing as the serializer produced it. Test for
            ' both before using the index.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetSkuIndex(ByVal objsession As Session, ByVal pstrSku_Id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSkuIndex", New Object() {objsession, pstrSku_Id}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The async form of GetSkuIndex. Any exception from the remote call is held until this End
        ''' call rethrows it.
        ''' </summary>
        Public Function EndGetSkuIndex(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' AutoPutAway takes only an order-item index besides the session. Whatever the service
        ''' decides, such as a chosen location or a message, comes back as a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AutoPutAway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutoPutAway(ByVal objsession As Session, ByVal pOrderItem_Index As String) As String
            ' The blocking form: if the service is slow, the caller's thread, for example a UI
            ' thread, waits for the full round trip.
            Dim results() As Object = Me.Invoke("AutoPutAway", New Object() {objsession, pOrderItem_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginAutoPutAway(ByVal objsession As Session, ByVal pOrderItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AutoPutAway", New Object() {objsession, pOrderItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndAutoPutAway(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' LoadDatafromTagNo sends the tag number as the TagNo element and returns a DataSet. The
        ''' shape of its tables is set by the service, not by this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadDatafromTagNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadDatafromTagNo(ByVal objsession As Session, ByVal TagNo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("LoadDatafromTagNo", New Object() {objsession, TagNo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoadDatafromTagNo(ByVal objsession As Session, ByVal TagNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LoadDatafromTagNo", New Object() {objsession, TagNo}, callback, asyncState)
        End Function
        
        Public Function EndLoadDatafromTagNo(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The filter string is sent as is, with no escaping or validation here. Its meaning and
        ''' syntax are decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderItemLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemLocation(ByVal objsession As Session, ByVal filter As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetOrderItemLocation", New Object() {objsession, filter})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetOrderItemLocation(ByVal objsession As Session, ByVal filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOrderItemLocation", New Object() {objsession, filter}, callback, asyncState)
        End Function
        
        Public Function EndGetOrderItemLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetOrderStatus has the same signature as GetOrderItemLocation. Only the operation name
        ''' and SOAPAction decide which server routine runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderStatus(ByVal objsession As Session, ByVal filter As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetOrderStatus", New Object() {objsession, filter})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetOrderStatus(ByVal objsession As Session, ByVal filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOrderStatus", New Object() {objsession, filter}, callback, asyncState)
        End Function
        
        Public Function EndGetOrderStatus(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetSumQty_Bal returns an Integer read from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSumQty_Bal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSumQty_Bal(ByVal objsession As Session, ByVal OrderItem_Index As String) As Integer
            Dim results() As Object = Me.Invoke("GetSumQty_Bal", New Object() {objsession, OrderItem_Index})
            ' CType(Nothing, Integer) yields 0 in Visual Basic, so a missing result cannot be told
            ' apart from a true zero balance.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginGetSumQty_Bal(ByVal objsession As Session, ByVal OrderItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSumQty_Bal", New Object() {objsession, OrderItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetSumQty_Bal(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' GetSumTotal_Qty takes the same OrderItem_Index as GetSumQty_Bal. Callers that compare
        ''' the two values make two separate round trips, and the values may come from different
        ''' moments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSumTotal_Qty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSumTotal_Qty(ByVal objsession As Session, ByVal OrderItem_Index As String) As Integer
            Dim results() As Object = Me.Invoke("GetSumTotal_Qty", New Object() {objsession, OrderItem_Index})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginGetSumTotal_Qty(ByVal objsession As Session, ByVal OrderItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSumTotal_Qty", New Object() {objsession, OrderItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetSumTotal_Qty(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Chk_Tag returns an Integer status for a tag number. The meaning of each value is defined
        ''' by the service, so callers must not assume that nonzero means success.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Chk_Tag", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Chk_Tag(ByVal objsession As Session, ByVal txtTagNo As String) As Integer
            Dim results() As Object = Me.Invoke("Chk_Tag", New Object() {objsession, txtTagNo})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginChk_Tag(ByVal objsession As Session, ByVal txtTagNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Chk_Tag", New Object() {objsession, txtTagNo}, callback, asyncState)
        End Function
        
        Public Function EndChk_Tag(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' FindLocationAndInsert sends the location before the tag number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FindLocationAndInsert", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindLocationAndInsert(ByVal objsession As Session, ByVal txtLocation As String, ByVal txtTagNo As String) As String
            ' Because the array maps to parameters by position, swapping txtLocation and txtTagNo
            ' here would send the location under the txtTagNo element and the tag under
            ' txtLocation, with no error raised on this side.
            Dim results() As Object = Me.Invoke("FindLocationAndInsert", New Object() {objsession, txtLocation, txtTagNo})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginFindLocationAndInsert(ByVal objsession As Session, ByVal txtLocation As String, ByVal txtTagNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindLocationAndInsert", New Object() {objsession, txtLocation, txtTagNo}, callback, asyncState)
        End Function
        
        Public Function EndFindLocationAndInsert(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' ViewOrderDoc needs no argument beyond the session. Any scoping of the returned orders is
        ''' left to what the service derives from that Session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ViewOrderDoc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ViewOrderDoc(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ViewOrderDoc", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginViewOrderDoc(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ViewOrderDoc", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndViewOrderDoc(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' ViewOrderDetail takes the order index as the Order_index element, and the letter case
        ''' must stay as written because XML element names are case-sensitive.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ViewOrderDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ViewOrderDetail(ByVal objsession As Session, ByVal Order_index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ViewOrderDetail", New Object() {objsession, Order_index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginViewOrderDetail(ByVal objsession As Session, ByVal Order_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ViewOrderDetail", New Object() {objsession, Order_index}, callback, asyncState)
        End Function
        
        Public Function EndViewOrderDetail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' CheckPutawayComplete answers with an Integer for a whole order. As with other Integer
        ''' results, a missing value arrives as 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckPutawayComplete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckPutawayComplete(ByVal objsession As Session, ByVal pOrder_Index As String) As Integer
            Dim results() As Object = Me.Invoke("CheckPutawayComplete", New Object() {objsession, pOrder_Index})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginCheckPutawayComplete(ByVal objsession As Session, ByVal pOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckPutawayComplete", New Object() {objsession, pOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckPutawayComplete(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' GetWithdraw_No and GetWithdrawDoc both take only the session and return a DataSet. They
        ''' differ only in which operation name is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdraw_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdraw_No(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWithdraw_No", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdraw_No(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdraw_No", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetWithdraw_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawDoc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawDoc(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWithdrawDoc", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawDoc(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawDoc", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetWithdrawDoc(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' LoadOwner is keyed by Withdraw_Index, while GetWithdrawItem below is keyed by
        ''' Withdraw_No. Passing one where the other is expected still sends without error, because
        ''' both are plain strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadOwner", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadOwner(ByVal objsession As Session, ByVal Withdraw_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("LoadOwner", New Object() {objsession, Withdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoadOwner(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LoadOwner", New Object() {objsession, Withdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndLoadOwner(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem(ByVal objsession As Session, ByVal Withdraw_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWithdrawItem", New Object() {objsession, Withdraw_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem(ByVal objsession As Session, ByVal Withdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem", New Object() {objsession, Withdraw_No}, callback, asyncState)
        End Function
        
        Public Function EndGetWithdrawItem(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' SavePickWithdrawItem sends three identifiers in the order Withdraw_Index,
        ''' WithdrawItem_Index, Withdraw_No. It returns a DataSet instead of a status code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SavePickWithdrawItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePickWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SavePickWithdrawItem", New Object() {objsession, Withdraw_Index, WithdrawItem_Index, Withdraw_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSavePickWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The async form builds the same four-element array. Any change to the argument order
            ' must be made in both the blocking and Begin methods.
            Return Me.BeginInvoke("SavePickWithdrawItem", New Object() {objsession, Withdraw_Index, WithdrawItem_Index, Withdraw_No}, callback, asyncState)
        End Function
        
        Public Function EndSavePickWithdrawItem(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' SaveHandOverWithdrawItem has the same parameter shape as SavePickWithdrawItem. Confusing
        ''' the two calls would compile and run but record a different step on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveHandOverWithdrawItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHandOverWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SaveHandOverWithdrawItem", New Object() {objsession, Withdraw_Index, WithdrawItem_Index, Withdraw_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSaveHandOverWithdrawItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal WithdrawItem_Index As String, ByVal Withdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveHandOverWithdrawItem", New Object() {objsession, Withdraw_Index, WithdrawItem_Index, Withdraw_No}, callback, asyncState)
        End Function
        
        Public Function EndSaveHandOverWithdrawItem(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' SaveWithdrawConfirm is a Sub, so success is signalled only by the absence of an
        ''' exception. The returned array is discarded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveWithdrawConfirm", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SaveWithdrawConfirm(ByVal objsession As Session, ByVal Withdraw_Index As String)
            Me.Invoke("SaveWithdrawConfirm", New Object() {objsession, Withdraw_Index})
        End Sub
        
        Public Function BeginSaveWithdrawConfirm(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveWithdrawConfirm", New Object() {objsession, Withdraw_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Even with nothing to return, this End call must still be made, because it is the only
        ''' place a failure of the background confirm call is rethrown.
        ''' </summary>
        Public Sub EndSaveWithdrawConfirm(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' UpdatePicking_LP, like SaveWithdrawConfirm, takes a Withdraw_Index and returns nothing.
        ''' It reports failure only by raising an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePicking_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdatePicking_LP(ByVal objsession As Session, ByVal Withdraw_Index As String)
            Me.Invoke("UpdatePicking_LP", New Object() {objsession, Withdraw_Index})
        End Sub
        
        Public Function BeginUpdatePicking_LP(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdatePicking_LP", New Object() {objsession, Withdraw_Index}, callback, asyncState)
        End Function
        
        Public Sub EndUpdatePicking_LP(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' SearchDatafromTagNo has the same signature as LoadDatafromTagNo, and only the operation
        ''' name selects which server routine runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SearchDatafromTagNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchDatafromTagNo(ByVal objsession As Session, ByVal TagNo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SearchDatafromTagNo", New Object() {objsession, TagNo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSearchDatafromTagNo(ByVal objsession As Session, ByVal TagNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchDatafromTagNo", New Object() {objsession, TagNo}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The last async completion. Like the others, it returns Nothing when the response carries
        ''' no DataSet, and callers must check for that.
        ''' </summary>
        Public Function EndSearchDatafromTagNo(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
    
End Namespace
