' Forwards barcode, packing, sales-order status, location and configuration operations to a remote
' SOAP service and returns its typed replies, through members of a partial client class built on
' SoapHttpClientProtocol. Every operation takes the same path: the synchronous method packs its
' arguments into an Object array in declaration order, Invoke sends them as one document/literal
' wrapped request, and the first element of the returned array is cast to the declared return
' type. Each Begin method starts the same request without blocking, and the matching End method
' casts the result once EndInvoke has collected the reply. An End call therefore needs the
' IAsyncResult from the Begin call for the same operation. All calls share the endpoint URL,
' credentials and timeout held by the one proxy instance.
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
        ''' Completes an asynchronous Insert_Barcode_Sharp request and returns the service's Integer
        ''' result. EndInvoke blocks until the reply has arrived if it has not already, and any SOAP
        ''' fault or transport error raised while the request was in flight is thrown here rather
        ''' than at the Begin call.
        ''' </summary>
        Public Function EndInsert_Barcode_Sharp(ByVal asyncResult As System.IAsyncResult) As Integer
            ' The IAsyncResult must be the one that BeginInvoke on this proxy returned for this
            ' operation. The reply is read against the method metadata recorded when that request
            ' started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' results(0) is the response's return element. If it comes back as Nothing, CType
            ' gives 0, so a zero result cannot be told apart from an empty reply.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction header and the namespaces of the request and
        ''' response elements. Wrapped style puts all arguments inside one element named after the
        ''' operation, and each child element takes its name from the VB parameter name. Renaming a
        ''' parameter here therefore changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Barcode_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_Barcode_Sharp(ByVal objsession As Session, ByVal pintBarcode_Index As Integer, ByVal pstrDescription As String, ByVal pintStart_Model As Integer, ByVal pintEnd_Model As Integer, ByVal pintStart_Serial_No As Integer, ByVal pintEnd_Serial_No As Integer) As Boolean
            ' The string passed to Invoke must equal this method's own name, because the protocol
            ' looks up the method's SOAP metadata by that name. Example: calling with (s, 12,
            ' "Box", 1, 9, 100, 199) sends seven child elements in exactly that order under an
            ' Update_Barcode_Sharp element.
            Dim results() As Object = Me.Invoke("Update_Barcode_Sharp", New Object() {objsession, pintBarcode_Index, pstrDescription, pintStart_Model, pintEnd_Model, pintStart_Serial_No, pintEnd_Serial_No})
            ' A boxed True in the reply becomes True. A reply with no value converts to False,
            ' which looks the same as a real False from the service.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns as soon as the request is queued. The callback runs when the reply arrives, and
        ''' asyncState comes back through IAsyncResult.AsyncState so the caller can match the reply
        ''' to its own context.
        ''' </summary>
        Public Function BeginUpdate_Barcode_Sharp(ByVal objsession As Session, ByVal pintBarcode_Index As Integer, ByVal pstrDescription As String, ByVal pintStart_Model As Integer, ByVal pintEnd_Model As Integer, ByVal pintStart_Serial_No As Integer, ByVal pintEnd_Serial_No As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke finds its metadata through the name of the attributed synchronous
            ' method. That is why this Begin method needs no SoapDocumentMethod attribute of its
            ' own, and why the string must stay identical to that method's name.
            Return Me.BeginInvoke("Update_Barcode_Sharp", New Object() {objsession, pintBarcode_Index, pstrDescription, pintStart_Model, pintEnd_Model, pintStart_Serial_No, pintEnd_Serial_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call this from the callback or after waiting on the IAsyncResult. A fault raised by the
        ''' service for the update surfaces here as an exception, not as a False result.
        ''' </summary>
        Public Function EndUpdate_Barcode_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Uses the same binding as the other operations; only the action URI and the wrapper
        ''' element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Delete_Barcode_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete_Barcode_Sharp(ByVal objsession As Session, ByVal pintBarcode_Index As Integer) As Boolean
            ' Example: Delete_Barcode_Sharp(s, 7) posts a Delete_Barcode_Sharp element holding
            ' objsession and pintBarcode_Index with value 7. A SOAP fault is thrown as a
            ' SoapException instead of being turned into False, so callers must handle both
            ' outcomes.
            Dim results() As Object = Me.Invoke("Delete_Barcode_Sharp", New Object() {objsession, pintBarcode_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The same two-element argument array as the synchronous call is sent, so both paths put
        ''' identical XML on the wire.
        ''' </summary>
        Public Function BeginDelete_Barcode_Sharp(ByVal objsession As Session, ByVal pintBarcode_Index As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Delete_Barcode_Sharp", New Object() {objsession, pintBarcode_Index}, callback, asyncState)
        End Function
        
        Public Function EndDelete_Barcode_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Double return type makes the quantity travel as an xsd:double, so fractional
        ''' quantities survive the round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReceipt_Qty_Per_SKU", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReceipt_Qty_Per_SKU(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String) As Double
            ' The order index, barcode and SKU id are all sent as strings in this order, and the
            ' proxy does no validation or conversion on them.
            Dim results() As Object = Me.Invoke("GetReceipt_Qty_Per_SKU", New Object() {objsession, pstrOrder_Index, pstrBarcode, pstrSKU_ID})
            ' An empty reply converts to 0.0, which cannot be told apart from a real zero
            ' quantity.
            Return CType(results(0),Double)
        End Function
        
        Public Function BeginGetReceipt_Qty_Per_SKU(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetReceipt_Qty_Per_SKU", New Object() {objsession, pstrOrder_Index, pstrBarcode, pstrSKU_ID}, callback, asyncState)
        End Function
        
        Public Function EndGetReceipt_Qty_Per_SKU(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' For a DataSet result, the service sends an inline schema along with the data, and the
        ''' client rebuilds a DataSet with those tables. The operation name keeps the spelling
        ''' "Mutiple" in the action URI, in the Invoke string and in the method name. Changing one
        ''' of them alone breaks the lookup or the SOAPAction match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBarcodePickingMutiple", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBarcodePickingMutiple(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSku_Index As String) As System.Data.DataSet
            ' The barcode and Sku index go out as the second and third child elements, after the
            ' session.
            Dim results() As Object = Me.Invoke("GetBarcodePickingMutiple", New Object() {objsession, pstrBarcode, pstrSku_Index})
            ' The cast yields Nothing when the service returns no DataSet, so callers should check
            ' for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The asynchronous form sends the same arguments. The DataSet is only available after
        ''' EndGetBarcodePickingMutiple.
        ''' </summary>
        Public Function BeginGetBarcodePickingMutiple(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBarcodePickingMutiple", New Object() {objsession, pstrBarcode, pstrSku_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetBarcodePickingMutiple(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns whatever text the service produces for the barcode update. The proxy does not
        ''' interpret the text, so any success or error convention is the service's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Sku_Barcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_Sku_Barcode1(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSku_Index As String) As String
            ' Arguments go out in the order session, barcode, Sku index. Swapping the two strings
            ' would still compile but would send each value under the other element name.
            Dim results() As Object = Me.Invoke("Update_Sku_Barcode1", New Object() {objsession, pstrBarcode, pstrSku_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginUpdate_Sku_Barcode1(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Update_Sku_Barcode1", New Object() {objsession, pstrBarcode, pstrSku_Index}, callback, asyncState)
        End Function
        
        Public Function EndUpdate_Sku_Barcode1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes a barcode together with a withdraw index rather than a Sku index. The XML element
        ''' names follow these parameter names exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectBarcode1From_ms_Sku", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectBarcode1From_ms_Sku(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' The arguments are sent in the order session, barcode, withdraw index.
            Dim results() As Object = Me.Invoke("SelectBarcode1From_ms_Sku", New Object() {objsession, pstrBarcode, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSelectBarcode1From_ms_Sku(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SelectBarcode1From_ms_Sku", New Object() {objsession, pstrBarcode, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndSelectBarcode1From_ms_Sku(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The lowercase initial in the operation name is part of the contract. It also carries
        ''' into the Begin and End method names below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getSalesOrder_No_status", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSalesOrder_No_status(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getSalesOrder_No_status", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Begingetlocation-style names are formed by prefixing Begin to the operation name
        ''' unchanged, so these method names keep the lowercase letter after the prefix.
        ''' </summary>
        Public Function BegingetSalesOrder_No_status(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getSalesOrder_No_status", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndgetSalesOrder_No_status(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The manifest index is sent as a string and intStatus as an integer, both unchanged.
        ''' Whatever a given status value means is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Manifest_InGate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Manifest_InGate(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal intStatus As Integer) As Boolean
            ' A fault from the service propagates as an exception. False is returned only when the
            ' service itself replies False or sends no value.
            Dim results() As Object = Me.Invoke("Manifest_InGate", New Object() {objsession, pstrTransportManifest_Index, intStatus})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginManifest_InGate(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal intStatus As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Manifest_InGate", New Object() {objsession, pstrTransportManifest_Index, intStatus}, callback, asyncState)
        End Function
        
        Public Function EndManifest_InGate(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' UpdateStatusHeader and UpdateStatusItem each take only a sales order number. Nothing in
        ''' this proxy enforces an order between the two calls or makes them atomic together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateStatusHeader", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStatusHeader(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As Boolean
            Dim results() As Object = Me.Invoke("UpdateStatusHeader", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateStatusHeader(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateStatusHeader", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndUpdateStatusHeader(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This is a separate round trip from UpdateStatusHeader. If one call succeeds and the
        ''' other faults, the proxy does nothing to undo the first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateStatusItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateStatusItem(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As Boolean
            Dim results() As Object = Me.Invoke("UpdateStatusItem", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateStatusItem(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateStatusItem", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndUpdateStatusItem(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Translates a location alias into the service's index string. A Nothing reply is returned
        ''' as Nothing, not as an empty string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getlocation_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getlocation_Index(ByVal objsession As Session, ByVal plocation_Alias As String) As String
            Dim results() As Object = Me.Invoke("getlocation_Index", New Object() {objsession, plocation_Alias})
            Return CType(results(0),String)
        End Function
        
        Public Function Begingetlocation_Index(ByVal objsession As Session, ByVal plocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getlocation_Index", New Object() {objsession, plocation_Alias}, callback, asyncState)
        End Function
        
        Public Function Endgetlocation_Index(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The only argument is the session, so the wrapper element carries a single child. Any
        ''' filtering of the list happens on the service side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getPackingDocument_List", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPackingDocument_List(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getPackingDocument_List", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BegingetPackingDocument_List(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getPackingDocument_List", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndgetPackingDocument_List(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Fetches the detail DataSet for one packing number. The shape of its tables comes from
        ''' the schema the service sends with the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getPackingDocument_detail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPackingDocument_detail(ByVal objsession As Session, ByVal pstrPacking_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getPackingDocument_detail", New Object() {objsession, pstrPacking_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BegingetPackingDocument_detail(ByVal objsession As Session, ByVal pstrPacking_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getPackingDocument_detail", New Object() {objsession, pstrPacking_No}, callback, asyncState)
        End Function
        
        Public Function EndgetPackingDocument_detail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a pick-and-pack request with the quantity as an xsd:double. The pack location is
        ''' given both as an index and as an alias, and the proxy does not check that the two refer
        ''' to the same place.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PickPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PickPack(ByVal objsession As Session, ByVal Packing_No As String, ByVal Tag_No As String, ByVal Qty As Double, ByVal strPack_Location_Index As String, ByVal strPack_Location_Alias As String) As String
            ' The six arguments are placed in declaration order. Example: (s, "P1", "T9", 2.5,
            ' "L3", "A-01") yields six child elements under PickPack, with 2.5 kept as a double.
            Dim results() As Object = Me.Invoke("PickPack", New Object() {objsession, Packing_No, Tag_No, Qty, strPack_Location_Index, strPack_Location_Alias})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPickPack(ByVal objsession As Session, ByVal Packing_No As String, ByVal Tag_No As String, ByVal Qty As Double, ByVal strPack_Location_Index As String, ByVal strPack_Location_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asynchronous form carries the same six-element array, so the service cannot tell
            ' a synchronous call from an asynchronous one.
            Return Me.BeginInvoke("PickPack", New Object() {objsession, Packing_No, Tag_No, Qty, strPack_Location_Index, strPack_Location_Alias}, callback, asyncState)
        End Function
        
        Public Function EndPickPack(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Moves a tag to a new location alias and returns the service's text reply without
        ''' interpreting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PutPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PutPack(ByVal objsession As Session, ByVal Tag_No As String, ByVal pNew_Location_Alias As String) As String
            Dim results() As Object = Me.Invoke("PutPack", New Object() {objsession, Tag_No, pNew_Location_Alias})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPutPack(ByVal objsession As Session, ByVal Tag_No As String, ByVal pNew_Location_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PutPack", New Object() {objsession, Tag_No, pNew_Location_Alias}, callback, asyncState)
        End Function
        
        Public Function EndPutPack(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The String() return type is read from an XML array of string elements in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SearchTagPickpack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SearchTagPickpack(ByVal objsession As Session, ByVal Packing_Index As String, ByVal Tag_No As String) As String()
            Dim results() As Object = Me.Invoke("SearchTagPickpack", New Object() {objsession, Packing_Index, Tag_No})
            ' The cast gives Nothing when the reply holds no array, so callers should check for
            ' Nothing before taking its Length or indexing it.
            Return CType(results(0),String())
        End Function
        
        Public Function BeginSearchTagPickpack(ByVal objsession As Session, ByVal Packing_Index As String, ByVal Tag_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchTagPickpack", New Object() {objsession, Packing_Index, Tag_No}, callback, asyncState)
        End Function
        
        Public Function EndSearchTagPickpack(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' The strwhere text is sent verbatim as one string element. The only change it undergoes
        ''' is XML character encoding, and the service decides how it is applied.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdjustList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdjustList(ByVal objsession As Session, ByVal strwhere As String) As System.Data.DataSet
            ' The result is a DataSet rebuilt from the reply's schema and rows.
            Dim results() As Object = Me.Invoke("GetAdjustList", New Object() {objsession, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAdjustList(ByVal objsession As Session, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAdjustList", New Object() {objsession, strwhere}, callback, asyncState)
        End Function
        
        Public Function EndGetAdjustList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Boolean result for the given key. An empty reply converts to False, so an unknown key
        ''' and a disabled key look the same to the caller unless the service faults.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getConfig_Key_USE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getConfig_Key_USE(ByVal objsession As Session, ByVal strKey As String) As Boolean
            Dim results() As Object = Me.Invoke("getConfig_Key_USE", New Object() {objsession, strKey})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BegingetConfig_Key_USE(ByVal objsession As Session, ByVal strKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getConfig_Key_USE", New Object() {objsession, strKey}, callback, asyncState)
        End Function
        
        Public Function EndgetConfig_Key_USE(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The spelling "DEFUALT" is part of the operation name in the action URI, the Invoke
        ''' string and the method names. All of them must change together or not at all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getConfig_Key_DEFUALT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getConfig_Key_DEFUALT(ByVal objsession As Session, ByVal strKey As String) As String
            ' The reply string is returned as-is, including Nothing when the service sends no
            ' value.
            Dim results() As Object = Me.Invoke("getConfig_Key_DEFUALT", New Object() {objsession, strKey})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetConfig_Key_DEFUALT(ByVal objsession As Session, ByVal strKey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getConfig_Key_DEFUALT", New Object() {objsession, strKey}, callback, asyncState)
        End Function
        
        Public Function EndgetConfig_Key_DEFUALT(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns the service's Boolean answer for Barcode_No unchanged. A fault is thrown rather
        ''' than mapped to either True or False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/chkBarcodeNotDup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkBarcodeNotDup(ByVal objsession As Session, ByVal Barcode_No As String) As Boolean
            ' The barcode goes out under the element name Barcode_No, taken from the parameter
            ' name.
            Dim results() As Object = Me.Invoke("chkBarcodeNotDup", New Object() {objsession, Barcode_No})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginchkBarcodeNotDup(ByVal objsession As Session, ByVal Barcode_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("chkBarcodeNotDup", New Object() {objsession, Barcode_No}, callback, asyncState)
        End Function
        
        Public Function EndchkBarcodeNotDup(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The whole DataSet, schema included, is serialized as the second argument. Every table it
        ''' holds is sent, and the request grows with the number of rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_OrderGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Insert_OrderGroup(ByVal objsession As Session, ByVal _dsOrderDetail As System.Data.DataSet) As Boolean
            ' This is a synchronous call only. It blocks the calling thread until the service
            ' replies, faults, or the proxy's Timeout expires.
            Dim results() As Object = Me.Invoke("Insert_OrderGroup", New Object() {objsession, _dsOrderDetail})
            Return CType(results(0),Boolean)
        End Function
        
    End Class
    
End Namespace
