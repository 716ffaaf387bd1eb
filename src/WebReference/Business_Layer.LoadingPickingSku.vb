' Exposes a set of remote service operations as ordinary methods on a SOAP HTTP client, each in
' three forms: a blocking call, a Begin call that starts the request and returns at once, and an
' End call that collects the reply. Every form packs its arguments into an object array in
' declared order and hands it to the base protocol class with the operation name. The first
' element of the returned array is then narrowed to the method's return type. A Begin call and its
' End call share state only through the IAsyncResult token, so End must receive the token that the
' matching Begin returned. Option Strict Off lets those narrowing casts from Object compile
' without explicit checks.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getLoadingItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLoadingItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal SalesOrder_No As String) As DataSet
            ' Invoke builds a document/literal wrapped request and blocks until the reply arrives
            ' or a SoapException or WebException is thrown. The string must equal this method's
            ' own name, because the base class looks up the SOAP attribute and parameter list by
            ' that name. The array must follow the parameter order: session, withdraw index, sales
            ' order number.
            Dim results() As Object = Me.Invoke("getLoadingItem", New Object() {objsession, Withdraw_Index, SalesOrder_No})
            ' results(0) holds the deserialized return value. A reference-type cast does not
            ' create anything, so if the service sends no DataSet this returns Nothing, and
            ' callers must check before reading Tables.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BegingetLoadingItem(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal SalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request without waiting and returns a token at once. The callback
            ' runs when the reply arrives, and asyncState is exposed as the token's AsyncState.
            ' The operation name and argument order must mirror the synchronous method, because
            ' its attribute and parameters drive serialization here too.
            Return Me.BeginInvoke("getLoadingItem", New Object() {objsession, Withdraw_Index, SalesOrder_No}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetLoadingItem(ByVal asyncResult As System.IAsyncResult) As DataSet
            ' EndInvoke waits if the call has not finished yet. It also rethrows here any fault
            ' raised during the call, so errors from BegingetLoadingItem surface at this line
            ' rather than in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast matches the synchronous form, so both paths give the caller the same
            ' DataSet or Nothing.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getEmployeeTransport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getEmployeeTransport(ByVal objsession As Session) As DataSet
            ' This request carries a single element, the session object, so the reply depends on
            ' nothing else the caller passes.
            Dim results() As Object = Me.Invoke("getEmployeeTransport", New Object() {objsession})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BegingetEmployeeTransport(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A one-element array here matches the one-parameter synchronous signature. Adding an
            ' argument on only one side would send a request whose shape differs from what the
            ' attribute describes.
            Return Me.BeginInvoke("getEmployeeTransport", New Object() {objsession}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetEmployeeTransport(ByVal asyncResult As System.IAsyncResult) As DataSet
            ' The token must come from BegingetEmployeeTransport, since EndInvoke deserializes the
            ' reply using the operation recorded in it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Checktmp_Loading_GUID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Checktmp_Loading_GUID(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal Barcode As String) As Boolean
            ' Sends the session, withdraw index and barcode, in that order, and waits for a yes/no
            ' answer.
            Dim results() As Object = Me.Invoke("Checktmp_Loading_GUID", New Object() {objsession, Withdraw_Index, Barcode})
            ' With Option Strict Off, this conversion from Object runs at run time, and a missing
            ' value becomes False. A reply without a value therefore reads the same as a negative
            ' answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChecktmp_Loading_GUID(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All the arguments except the session are strings, so swapping Withdraw_Index and
            ' Barcode compiles but sends each value under the other's element name.
            Return Me.BeginInvoke("Checktmp_Loading_GUID", New Object() {objsession, Withdraw_Index, Barcode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChecktmp_Loading_GUID(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same run-time Boolean conversion as the blocking form applies here, so Nothing
            ' again reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertLoadingItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertLoadingItem(ByVal objsession As Session, ByVal GUID As String, ByVal SO_NO As String, ByVal SKU_Index As String, ByVal Plot As String, ByVal Total_QTY As String, ByVal Withdraw_Index As String, ByVal Barcode As String) As DataSet
            ' Eight arguments are sent, and all except the session are strings, including
            ' Total_QTY. The quantity therefore travels as text exactly as the caller formatted
            ' it; for example, "12.5" is sent unchanged and any parsing happens on the service
            ' side. Because the types cannot catch a misordered argument, the order must match the
            ' declared parameters.
            Dim results() As Object = Me.Invoke("InsertLoadingItem", New Object() {objsession, GUID, SO_NO, SKU_Index, Plot, Total_QTY, Withdraw_Index, Barcode})
            ' Returns whatever DataSet the service builds after the insert, or Nothing if it sends
            ' none.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertLoadingItem(ByVal objsession As Session, ByVal GUID As String, ByVal SO_NO As String, ByVal SKU_Index As String, ByVal Plot As String, ByVal Total_QTY As String, ByVal Withdraw_Index As String, ByVal Barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback and asyncState go after the eight request values and are not
            ' serialized. Only the array is sent.
            Return Me.BeginInvoke("InsertLoadingItem", New Object() {objsession, GUID, SO_NO, SKU_Index, Plot, Total_QTY, Withdraw_Index, Barcode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertLoadingItem(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the insert result from the token that BeginInsertLoadingItem returned. A fault
            ' raised by the insert is thrown from EndInvoke on this line.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetConfigPickingTest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConfigPickingTest(ByVal objsession As Session, ByVal pUse_Key As String) As Integer
            ' Sends the session and a key string, and waits for an integer setting.
            Dim results() As Object = Me.Invoke("GetConfigPickingTest", New Object() {objsession, pUse_Key})
            ' Converting Nothing to Integer yields 0, so an absent value cannot be told apart from
            ' a real zero.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginGetConfigPickingTest(ByVal objsession As Session, ByVal pUse_Key As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The key is sent as an element named after the parameter, pUse_Key. Renaming the
            ' parameter changes the XML the service receives, and the same holds for every
            ' parameter in this class.
            Return Me.BeginInvoke("GetConfigPickingTest", New Object() {objsession, pUse_Key}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetConfigPickingTest(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The boxed Integer in results(0) is unboxed here. For example, a reply of 3 returns
            ' 3, and no reply returns 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderItemList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderItemList(ByVal objsession As Session, ByVal pOrder_Index As String) As DataSet
            ' Sends the session and an order index string, and waits for a DataSet of order lines.
            Dim results() As Object = Me.Invoke("GetOrderItemList", New Object() {objsession, pOrder_Index})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginGetOrderItemList(ByVal objsession As Session, ByVal pOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array holds the same two values as the blocking form. The operation name string
            ' ties this call to the GetOrderItemList attribute.
            Return Me.BeginInvoke("GetOrderItemList", New Object() {objsession, pOrder_Index}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetOrderItemList(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the first reply element back to DataSet, so the asynchronous path returns the
            ' same type as the blocking one.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getWithdrawItem_Detail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getWithdrawItem_Detail(ByVal objsession As Session, ByVal pstrWhere As String) As DataSet
            ' pstrWhere is forwarded as written inside the request. This method does not inspect
            ' or change it, so how it filters is decided entirely by the service.
            Dim results() As Object = Me.Invoke("getWithdrawItem_Detail", New Object() {objsession, pstrWhere})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BegingetWithdrawItem_Detail(ByVal objsession As Session, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same filtered request asynchronously, and the filter string is captured
            ' in the array at this moment.
            Return Me.BeginInvoke("getWithdrawItem_Detail", New Object() {objsession, pstrWhere}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetWithdrawItem_Detail(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A fault from the service for a filter it rejects surfaces here, not when the request
            ' was started.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AutoPutAway_SingleLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutoPutAway_SingleLocation(ByVal objsession As Session, ByVal Tag_No As String, ByVal Customer_Index As String, ByVal ProductType_Index As String, ByVal desDocumentType_Index As String, ByVal desItemStatus_Index As String, ByVal Plot As String, ByVal dblQty As Double, ByVal dblWeight As Double, ByVal dblVolume As Double, ByVal IsReDraw As Boolean, ByVal OldLocation_Alias As String, ByVal IsLoading As Boolean, ByVal SKU_Index As String) As String
            ' The request carries fourteen elements of mixed types. Strings, the three Doubles and
            ' the two Booleans are boxed into the array and written as typed XML values. For
            ' example, dblQty 10, dblWeight 2.5 and dblVolume 0.04 are sent as those numbers, and
            ' IsReDraw and IsLoading are sent as true or false. The order must follow the
            ' parameter list exactly, from Tag_No through SKU_Index.
            Dim results() As Object = Me.Invoke("AutoPutAway_SingleLocation", New Object() {objsession, Tag_No, Customer_Index, ProductType_Index, desDocumentType_Index, desItemStatus_Index, Plot, dblQty, dblWeight, dblVolume, IsReDraw, OldLocation_Alias, IsLoading, SKU_Index})
            ' The reply is a single string. It is Nothing if the service returns no value, so
            ' callers should check before using it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginAutoPutAway_SingleLocation(ByVal objsession As Session, ByVal Tag_No As String, ByVal Customer_Index As String, ByVal ProductType_Index As String, ByVal desDocumentType_Index As String, ByVal desItemStatus_Index As String, ByVal Plot As String, ByVal dblQty As Double, ByVal dblWeight As Double, ByVal dblVolume As Double, ByVal IsReDraw As Boolean, ByVal OldLocation_Alias As String, ByVal IsLoading As Boolean, ByVal SKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This repeats all fourteen values in the same order, followed by the callback and
            ' state, which stay on the client.
            Return Me.BeginInvoke("AutoPutAway_SingleLocation", New Object() {objsession, Tag_No, Customer_Index, ProductType_Index, desDocumentType_Index, desItemStatus_Index, Plot, dblQty, dblWeight, dblVolume, IsReDraw, OldLocation_Alias, IsLoading, SKU_Index}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAutoPutAway_SingleLocation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Waits for the put-away reply if needed and returns its string, which is Nothing when
            ' no value was sent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestA", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestA() As String
            ' New Object(-1) {} creates a zero-length array because this operation takes no
            ' parameters and the request carries no session. The request body holds only the
            ' wrapper element.
            Dim results() As Object = Me.Invoke("TestA", New Object(-1) {})
            ' The string result is returned as sent, or Nothing if the service returns no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginTestA(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' An empty argument array is still required, because BeginInvoke expects an array even
            ' when there is nothing to send.
            Return Me.BeginInvoke("TestA", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTestA(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the first element from the token that BeginTestA produced.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItemLocation_RealTime", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItemLocation_RealTime(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrWithdrawItem_Index As String, ByVal pstrLocation_Alias As String) As DataSet
            ' Sends four values: the session, the withdraw index, the withdraw item index and the
            ' location alias, in that order.
            Dim results() As Object = Me.Invoke("GetWithdrawItemLocation_RealTime", New Object() {objsession, pstrWithdraw_Index, pstrWithdrawItem_Index, pstrLocation_Alias})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginGetWithdrawItemLocation_RealTime(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrWithdrawItem_Index As String, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Because the three index strings share one type, their order is the only thing that
            ' tells the service which value is which.
            Return Me.BeginInvoke("GetWithdrawItemLocation_RealTime", New Object() {objsession, pstrWithdraw_Index, pstrWithdrawItem_Index, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetWithdrawItemLocation_RealTime(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the location DataSet from the finished call, or Nothing if the service sends
            ' none.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPickingTotal_Qty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPickingTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As Double
            ' Sends the session and withdraw index, and waits for a floating-point total.
            Dim results() As Object = Me.Invoke("GetPickingTotal_Qty", New Object() {objsession, pstrWithdraw_Index})
            ' Converting Nothing to Double yields 0.0, so "no value" and "zero picked" look the
            ' same to the caller.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPickingTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Shares its argument layout with GetHandOverTotal_Qty. Only the operation name string
            ' selects which total is requested.
            Return Me.BeginInvoke("GetPickingTotal_Qty", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPickingTotal_Qty(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unboxes the Double from the completed call, so a reply of 7.5 returns 7.5.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetHandOverTotal_Qty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHandOverTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As Double
            ' Same request shape as the picking total, but the operation name makes the service
            ' compute a different total for the same withdraw index.
            Dim results() As Object = Me.Invoke("GetHandOverTotal_Qty", New Object() {objsession, pstrWithdraw_Index})
            ' As with the picking total, an absent value becomes 0.0.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        Public Function BeginGetHandOverTotal_Qty(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name must match the blocking method exactly. Passing
            ' "GetPickingTotal_Qty" here would silently request the other total.
            Return Me.BeginInvoke("GetHandOverTotal_Qty", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetHandOverTotal_Qty(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the hand-over total from the token that BeginGetHandOverTotal_Qty returned.
            Return CType(results(0),Double)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocationASByBarCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocationASByBarCode(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String) As String
            ' Sends a barcode and a serial string along with the session, and waits for a single
            ' string in reply.
            Dim results() As Object = Me.Invoke("GetLocationASByBarCode", New Object() {objsession, pstrBarcode, pstrSN})
            ' This returns Nothing if the service sends no value, so callers should not assume a
            ' lookup always yields a string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetLocationASByBarCode(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The barcode comes before the serial in the array, matching the parameter order of
            ' the blocking form.
            Return Me.BeginInvoke("GetLocationASByBarCode", New Object() {objsession, pstrBarcode, pstrSN}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetLocationASByBarCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_SKU_ID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_SKU_ID(ByVal objsession As Session, ByVal pstrSKU_ID As String) As DataSet
            ' Looks up by SKU ID string and returns the service's DataSet. Callers must handle
            ' both Nothing and a DataSet with no rows.
            Dim results() As Object = Me.Invoke("GetSKU_By_SKU_ID", New Object() {objsession, pstrSKU_ID})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSKU_By_SKU_ID(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array matches the synchronous signature, and the operation name selects
            ' the SKU-ID lookup.
            Return Me.BeginInvoke("GetSKU_By_SKU_ID", New Object() {objsession, pstrSKU_ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSKU_By_SKU_ID(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_Barcode2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_Barcode2(ByVal objsession As Session, ByVal pstrBarcode As String) As DataSet
            ' Same shape as the SKU-ID lookup, but it sends a barcode under the element name
            ' pstrBarcode.
            Dim results() As Object = Me.Invoke("GetSKU_By_Barcode2", New Object() {objsession, pstrBarcode})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSKU_By_Barcode2(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the barcode lookup. The token must later go to EndGetSKU_By_Barcode2 and not
            ' to another End method.
            Return Me.BeginInvoke("GetSKU_By_Barcode2", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSKU_By_Barcode2(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Check_Model_Sharp_By_SKU_ID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Model_Sharp_By_SKU_ID(ByVal objsession As Session, ByVal pstrSKU_ID As String) As Boolean
            ' Sends the SKU ID and waits for a yes/no answer.
            Dim results() As Object = Me.Invoke("Check_Model_Sharp_By_SKU_ID", New Object() {objsession, pstrSKU_ID})
            ' A missing value converts to False, the same result as a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheck_Model_Sharp_By_SKU_ID(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Check_Model_Sharp_By_SKU_ID", New Object() {objsession, pstrSKU_ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheck_Model_Sharp_By_SKU_ID(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Applies the same Boolean conversion to the asynchronous reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSKU", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSKU(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrBarcode1 As String, ByVal pintDigit As Integer, ByVal pdblQty_Per_Pallet As Double, ByVal pdblUnit_Width As Double, ByVal pdblUnit_Length As Double, ByVal pdblUnit_Height As Double, ByVal pdblUnit_Volume As Double, ByVal pdblUnitWeight_Index As Double, ByVal pboolIsControlsAsset As Boolean, ByVal pbooleanIsControlPack As Boolean) As Boolean
            ' Sends twelve values: the session, two strings, an Integer, five Doubles and two
            ' Booleans. For example, pintDigit 2 and pdblQty_Per_Pallet 40 are sent as typed
            ' numbers, not text. The order must match the parameter list, because each position
            ' maps to one named element.
            Dim results() As Object = Me.Invoke("UpdateSKU", New Object() {objsession, pstrSKU_Index, pstrBarcode1, pintDigit, pdblQty_Per_Pallet, pdblUnit_Width, pdblUnit_Length, pdblUnit_Height, pdblUnit_Volume, pdblUnitWeight_Index, pboolIsControlsAsset, pbooleanIsControlPack})
            ' Returns the service's Boolean, or False if no value arrives, so a failed update and
            ' an empty reply look alike.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateSKU(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrBarcode1 As String, ByVal pintDigit As Integer, ByVal pdblQty_Per_Pallet As Double, ByVal pdblUnit_Width As Double, ByVal pdblUnit_Length As Double, ByVal pdblUnit_Height As Double, ByVal pdblUnit_Volume As Double, ByVal pdblUnitWeight_Index As Double, ByVal pboolIsControlsAsset As Boolean, ByVal pbooleanIsControlPack As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Repeats the same twelve values in the same order. The callback and state are kept
            ' out of the request.
            Return Me.BeginInvoke("UpdateSKU", New Object() {objsession, pstrSKU_Index, pstrBarcode1, pintDigit, pdblQty_Per_Pallet, pdblUnit_Width, pdblUnit_Length, pdblUnit_Height, pdblUnit_Volume, pdblUnitWeight_Index, pboolIsControlsAsset, pbooleanIsControlPack}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateSKU(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault from the update is thrown here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSKU_NR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSKU_NR(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrBarcode1 As String, ByVal pstrPackage_Index As String, ByVal pstrBarcodePackage As String) As Boolean
            ' Sends five values, four of them strings: the SKU index, the barcode, the package
            ' index and the package barcode.
            Dim results() As Object = Me.Invoke("UpdateSKU_NR", New Object() {objsession, pstrSKU_Index, pstrBarcode1, pstrPackage_Index, pstrBarcodePackage})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateSKU_NR(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrBarcode1 As String, ByVal pstrPackage_Index As String, ByVal pstrBarcodePackage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Because all four arguments after the session are strings, their positions here must
            ' match the blocking signature exactly.
            Return Me.BeginInvoke("UpdateSKU_NR", New Object() {objsession, pstrSKU_Index, pstrBarcode1, pstrPackage_Index, pstrBarcodePackage}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateSKU_NR(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Converts the reply to Boolean, and Nothing becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetItemStatusBySKU_Location", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemStatusBySKU_Location(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrLocation_Alias As String, ByVal strCustomer_Index As String, ByVal PLot As String) As DataSet
            ' Sends the SKU index, location alias, customer index and PLot. The element names come
            ' from these parameter names, casing included, so PLot is sent as written.
            Dim results() As Object = Me.Invoke("GetItemStatusBySKU_Location", New Object() {objsession, pstrSKU_Index, pstrLocation_Alias, strCustomer_Index, PLot})
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginGetItemStatusBySKU_Location(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrLocation_Alias As String, ByVal strCustomer_Index As String, ByVal PLot As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same five-value request. The callback fires when the item-status reply is
            ' ready.
            Return Me.BeginInvoke("GetItemStatusBySKU_Location", New Object() {objsession, pstrSKU_Index, pstrLocation_Alias, strCustomer_Index, PLot}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetItemStatusBySKU_Location(ByVal asyncResult As System.IAsyncResult) As DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the item-status DataSet from the finished call, or Nothing if the service
            ' sent none.
            Return CType(results(0),DataSet)
        End Function
    End Class
    
End Namespace
