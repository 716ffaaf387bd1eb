' Client-side proxy methods that send SOAP document/literal requests to a remote business-layer
' web service and return its replies as DataSets, integers, booleans or strings. Every operation
' appears three times: a blocking call built on Invoke, and a Begin/End pair built on BeginInvoke
' and EndInvoke for asynchronous use. All three forms pass the same argument array, always led by
' the caller's Session object, and read the answer from the first slot of the returned object
' array. The Begin and End methods carry no SOAP attribute of their own. The framework finds the
' message layout through the operation name string, which must match a synchronous method here
' that carries the attribute.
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
        ''' Document-style binding with Literal use and Wrapped parameters. The request body is one
        ''' element named after the operation, holding one child element per parameter, and the
        ''' response is unwrapped the same way. The first argument is the SOAPAction header value,
        ''' so changing it or either namespace breaks matching with the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawHandOverBySKU_Barcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawHandOverBySKU_Barcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Barcode1 As String) As System.Data.DataSet
            ' Invoke serializes the array by position against this method's parameter list, so the
            ' order session, withdraw index, barcode must stay in step with the signature. The
            ' call blocks until the reply arrives and raises a SoapException when the service
            ' returns a fault.
            Dim results() As Object = Me.Invoke("CheckWithdrawHandOverBySKU_Barcode1", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Barcode1})
            ' The reply's return value sits at index 0. The cast expects the service's declared
            ' result to be a DataSet; any other type surfaces here as an InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback fires when the reply is ready,
        ''' and asyncState is handed back unchanged through the IAsyncResult so the caller can tell
        ''' concurrent requests apart.
        ''' </summary>
        Public Function BeginCheckWithdrawHandOverBySKU_Barcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Barcode1 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name string, not this method's own name, selects the SOAP metadata, so
            ' it must stay identical to the name of the attributed synchronous method above.
            Return Me.BeginInvoke("CheckWithdrawHandOverBySKU_Barcode1", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Barcode1}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by the matching Begin method. Calling it before
        ''' the request completes blocks until the reply arrives.
        ''' </summary>
        Public Function EndCheckWithdrawHandOverBySKU_Barcode1(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke rethrows any fault or transport error raised during the asynchronous call,
            ' so error handling for the async path belongs around this call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply the same way as the synchronous form. Only slot 0 is read because
            ' the operation declares no ByRef parameters that would add further slots.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same argument layout as the Barcode1 check above (session, withdraw index,
        ''' scanned value) but names the value pstrBarcode. It is a separate service operation,
        ''' selected by its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawHandOverBySKU_Barcode_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawHandOverBySKU_Barcode_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            ' The array order must match the parameter order: withdraw index before barcode.
            Dim results() As Object = Me.Invoke("CheckWithdrawHandOverBySKU_Barcode_LP", New Object() {objsession, pstrWithdraw_Index, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawHandOverBySKU_Barcode_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the same three data arguments as the synchronous call. The callback and state
            ' stay outside the array and are never serialized.
            Return Me.BeginInvoke("CheckWithdrawHandOverBySKU_Barcode_LP", New Object() {objsession, pstrWithdraw_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawHandOverBySKU_Barcode_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Unlike most operations in this file, this one returns an Integer. It sends only the
        ''' session and a document number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckInvoicePicking_For_Loading", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckInvoicePicking_For_Loading(ByVal objsession As Session, ByVal pstrDoc_No As String) As Integer
            ' The reply element is deserialized into a boxed numeric value, then converted below.
            Dim results() As Object = Me.Invoke("CheckInvoicePicking_For_Loading", New Object() {objsession, pstrDoc_No})
            ' CType converts the boxed value to Integer. The meaning of the number is defined
            ' entirely by the service, so callers should compare it only against values the
            ' service documents.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginCheckInvoicePicking_For_Loading(ByVal objsession As Session, ByVal pstrDoc_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckInvoicePicking_For_Loading", New Object() {objsession, pstrDoc_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The async counterpart must keep the same Integer return type, because both forms read
        ''' the same response schema.
        ''' </summary>
        Public Function EndCheckInvoicePicking_For_Loading(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This lookup is keyed by an SKU index instead of a barcode or SKU ID. The withdraw index
        ''' still comes first in the argument list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemHandOverBySKU_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemHandOverBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            ' The positions in this array map to the pstrWithdraw_Index and pstrSKU_Index
            ' elements; swapping them would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("CheckWithdrawItemHandOverBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemHandOverBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemHandOverBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemHandOverBySKU_Index(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same two-string layout as the SKU index check above, but the second value travels as
        ''' pstrSKU_ID under a different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemBySKU_ID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemBySKU_ID(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_ID As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawItemBySKU_ID", New Object() {objsession, pstrWithdraw_Index, pstrSKU_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemBySKU_ID(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemBySKU_ID", New Object() {objsession, pstrWithdraw_Index, pstrSKU_ID}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemBySKU_ID(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The widest call in this file, with five arguments serialized in the order session,
        ''' withdraw index, barcode, SKU ID, serial number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItem_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItem_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String) As System.Data.DataSet
            ' Adding or reordering a parameter needs the same change here and in the Begin
            ' method's array; otherwise the string values land in the wrong request elements.
            Dim results() As Object = Me.Invoke("CheckWithdrawItem_Sharp", New Object() {objsession, pstrWithdraw_Index, pstrBarcode, pstrSKU_ID, pstrSerial_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Callback and asyncState follow all five data arguments, matching the standard Begin
        ''' pattern of data first, then callback, then state.
        ''' </summary>
        Public Function BeginCheckWithdrawItem_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItem_Sharp", New Object() {objsession, pstrWithdraw_Index, pstrBarcode, pstrSKU_ID, pstrSerial_No}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItem_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends only the SKU index beside the session, so the reply depends on that single key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPackageByIndex_SKU", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPackageByIndex_SKU(ByVal objsession As Session, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPackageByIndex_SKU", New Object() {objsession, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPackageByIndex_SKU(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPackageByIndex_SKU", New Object() {objsession, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetPackageByIndex_SKU(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The only operation here whose array holds the session alone, so the request carries no
        ''' filter values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_All", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_All(ByVal objsession As Session) As System.Data.DataSet
            ' With a single-element argument array, the wrapped request body contains just the
            ' session element.
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_All", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_All(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_All", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_All(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a Boolean. The argument order is barcode first, then order index, which is the
        ''' reverse of the order-index-first operations below, so callers must not swap them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWH_CODE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWH_CODE(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrOrder_index As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckWH_CODE", New Object() {objsession, pstrBarcode, pstrOrder_index})
            ' CType unboxes the deserialized Boolean from slot 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckWH_CODE(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrOrder_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWH_CODE", New Object() {objsession, pstrBarcode, pstrOrder_index}, callback, asyncState)
        End Function
        
        Public Function EndCheckWH_CODE(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the Boolean from the same slot as the synchronous method; keep both return
            ' types in step with the service contract.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the same two arguments as GetPutaway_Remain_Order_No below. The two differ only in
        ''' the operation name and SOAPAction, and those alone route the request to a different
        ''' service method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_Order_No_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_Order_No_LP(ByVal objsession As Session, ByVal pstrOrder_No As String) As System.Data.DataSet
            ' The order number is passed as a string exactly as the caller supplies it; nothing in
            ' this proxy trims or validates it.
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_Order_No_LP", New Object() {objsession, pstrOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_Order_No_LP(ByVal objsession As Session, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_Order_No_LP", New Object() {objsession, pstrOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_Order_No_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_Order_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_Order_No(ByVal objsession As Session, ByVal pstrOrder_No As String) As System.Data.DataSet
            ' Arguments are identical to the _LP variant above, so mixing up the two method names
            ' would still compile and send a well-formed but different request.
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_Order_No", New Object() {objsession, pstrOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_Order_No(ByVal objsession As Session, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_Order_No", New Object() {objsession, pstrOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_Order_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keyed by an order index and an SKU index in that order. The _ItemStatus_LP and _LP
        ''' operations further down use the same pair in the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            ' The order index occupies slot 1 and the SKU index slot 2 of the array, after the
            ' session in slot 0.
            Dim results() As Object = Me.Invoke("GetPutaway_Remain", New Object() {objsession, pstrOrder_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain", New Object() {objsession, pstrOrder_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same order-index-first layout as GetPutaway_Remain, with the second value being a
        ''' Barcode1 string instead of an SKU index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_Barcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_Barcode1(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode1 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_Barcode1", New Object() {objsession, pstrOrder_Index, pstrBarcode1})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_Barcode1(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode1 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_Barcode1", New Object() {objsession, pstrOrder_Index, pstrBarcode1}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_Barcode1(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends only the barcode, with no order or withdraw index to narrow it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Checking_Barcode_Dupp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Checking_Barcode_Dupp(ByVal objsession As Session, ByVal pstrBarcode As String) As System.Data.DataSet
            ' The result comes back as a DataSet; this proxy applies no row-count interpretation
            ' of its own.
            Dim results() As Object = Me.Invoke("Checking_Barcode_Dupp", New Object() {objsession, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginChecking_Barcode_Dupp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Checking_Barcode_Dupp", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndChecking_Barcode_Dupp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Order index first, then barcode. The _check operation below takes exactly the same
        ''' arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_MapBarcode_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_MapBarcode_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_MapBarcode_LP", New Object() {objsession, pstrOrder_Index, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_MapBarcode_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_MapBarcode_LP", New Object() {objsession, pstrOrder_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_MapBarcode_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Identical signature and argument array to GetPutaway_Remain_MapBarcode_LP above. The two
        ''' are distinct service operations told apart only by the name string and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_MapBarcode_LP_check", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_MapBarcode_LP_check(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_MapBarcode_LP_check", New Object() {objsession, pstrOrder_Index, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_MapBarcode_LP_check(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name here includes the _check suffix. Dropping it would silently call
            ' the MapBarcode_LP operation instead, since the arguments match.
            Return Me.BeginInvoke("GetPutaway_Remain_MapBarcode_LP_check", New Object() {objsession, pstrOrder_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_MapBarcode_LP_check(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shares the order index and SKU index pair with GetPutaway_Remain and
        ''' GetPutaway_Remain_LP. The operation name is what selects this status-oriented variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_ItemStatus_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_ItemStatus_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_ItemStatus_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_ItemStatus_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutaway_Remain_ItemStatus_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_ItemStatus_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same two-argument layout as GetPutaway_Remain. Only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutaway_Remain_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutaway_Remain_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutaway_Remain_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutaway_Remain_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The async form must repeat the exact operation name of the synchronous method;
            ' BeginInvoke looks up the attributed method by that string.
            Return Me.BeginInvoke("GetPutaway_Remain_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetPutaway_Remain_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a String instead of a DataSet, and takes a withdraw number as its only value
        ''' beside the session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdraw_Index_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdraw_Index_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_No As String) As String
            Dim results() As Object = Me.Invoke("GetWithdraw_Index_Sharp", New Object() {objsession, pstrWithdraw_No})
            ' CType here performs a reference conversion to String, so a null reply element comes
            ' back as Nothing rather than raising an error.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetWithdraw_Index_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdraw_Index_Sharp", New Object() {objsession, pstrWithdraw_No}, callback, asyncState)
        End Function
        
        Public Function EndGetWithdraw_Index_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Mirrors the synchronous conversion, so callers of both forms should be prepared for
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends a location alias string and receives a DataSet. Like every other operation here,
        ''' it needs the session as its first argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocation_Alias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocation_Alias(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLocation_Alias", New Object() {objsession, pstrLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetLocation_Alias(ByVal objsession As Session, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same single-value argument array as the synchronous call, followed by the callback
            ' and state.
            Return Me.BeginInvoke("GetLocation_Alias", New Object() {objsession, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        Public Function EndGetLocation_Alias(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The last End method here follows the same contract as all the others: call it once
            ' per Begin, with that Begin's IAsyncResult.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
