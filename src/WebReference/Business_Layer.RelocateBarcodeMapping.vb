' Exposes remote SOAP operations as ordinary methods on a SoapHttpClientProtocol subclass. The
' operations look up assets, location balances and SKU details, relocate stock, and maintain
' barcode-to-SKU mappings. Most operations come as a blocking method that calls Invoke, plus a
' BeginX/EndX pair: the Begin method hands the same argument array to BeginInvoke, and the End
' method later reads the reply through EndInvoke. Each call packs its arguments, with the session
' first, into an object array whose order mirrors the method signature, and the framework
' serializes them as literal, bare document elements in the tempuri.org namespace. The first slot
' of the reply array holds the return value, which is cast to DataSet, Boolean or Integer
' depending on the operation.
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
        ''' Starts GetWithdrawItemLocation_Sharp without blocking the caller. The string given to
        ''' BeginInvoke must name a method of this class that carries the SOAP attribute, because
        ''' the protocol reads that method's metadata by reflection to build the request.
        ''' </summary>
        Public Function BeginGetWithdrawItemLocation_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The session, withdraw index, SKU index and location alias must stay in this order,
            ' since they are matched to the named method's parameters by position; swapping two
            ' strings would send each in the other's element with no error on this side.
            Return Me.BeginInvoke("GetWithdrawItemLocation_Sharp", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call begun by BeginGetWithdrawItemLocation_Sharp and must receive the exact
        ''' IAsyncResult that call returned. EndInvoke blocks if the reply has not arrived yet, and
        ''' rethrows any SOAP fault or transport error here rather than inside the callback.
        ''' </summary>
        Public Function EndGetWithdrawItemLocation_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot 0 of the reply array is the operation's return value. If that slot is Nothing,
            ' CType passes Nothing through, so callers should test the DataSet before reading its
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces. With
        ''' Bare style each argument is written directly under the SOAP body, named after its
        ''' parameter, rather than inside a wrapper element named after the method. Renaming a
        ''' parameter here therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAsset_By_Serial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetAsset_By_Serial(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSN As String) As System.Data.DataSet
            ' Blocking lookup by barcode, SKU id and serial number. Invoke holds the calling
            ' thread for the whole round trip and throws on a SOAP fault or HTTP error instead of
            ' returning.
            Dim results() As Object = Me.Invoke("GetAsset_By_Serial", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSN})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends the same four values as GetAsset_By_Serial. The callback runs when the reply is
        ''' ready, and it should call EndGetAsset_By_Serial to obtain the DataSet.
        ''' </summary>
        Public Function BeginGetAsset_By_Serial(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSN As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAsset_By_Serial", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSN}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginGetAsset_By_Serial. Passing one from a
        ''' different Begin method would try to read the reply of another operation.
        ''' </summary>
        Public Function EndGetAsset_By_Serial(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Queries balances for a single location identified by its alias. The request carries only
        ''' the session and the alias, and no check is made on the alias before it is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocationBalance_By_Alias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetLocationBalance_By_Alias(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLocationBalance_By_Alias", New Object() {objsession, pstrLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' asyncState comes back untouched through IAsyncResult.AsyncState, so callers can use it
        ''' to tell concurrent balance lookups apart when one callback serves several of them.
        ''' </summary>
        Public Function BeginGetLocationBalance_By_Alias(ByVal objsession As Session, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLocationBalance_By_Alias", New Object() {objsession, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Any server error for the balance query surfaces from this call, not from
        ''' BeginGetLocationBalance_By_Alias.
        ''' </summary>
        Public Function EndGetLocationBalance_By_Alias(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same barcode, SKU id and serial triple as GetAsset_By_Serial but calls a
        ''' separate server operation. Its fourth parameter is named pstrSerial_No where that method
        ''' uses pstrSN, and because parameter names become element names under Bare style, the two
        ''' requests differ on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAsset_Full_Pallet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetAsset_Full_Pallet(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAsset_Full_Pallet", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSerial_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetAsset_Full_Pallet; the object array repeats the blocking
        ''' version's order exactly.
        ''' </summary>
        Public Function BeginGetAsset_Full_Pallet(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAsset_Full_Pallet", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSerial_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet produced by the pallet lookup, or throws the fault the server raised
        ''' for it.
        ''' </summary>
        Public Function EndGetAsset_Full_Pallet(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Another barcode, SKU id and serial lookup, sent under its own SOAPAction, so the server
        ''' decides which rows to return by operation and not by anything that differs in the
        ''' arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAsset_Full_Model_In_Location", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetAsset_Full_Model_In_Location(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAsset_Full_Model_In_Location", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSerial_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking counterpart of GetAsset_Full_Model_In_Location with the same argument
        ''' order.
        ''' </summary>
        Public Function BeginGetAsset_Full_Model_In_Location(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAsset_Full_Model_In_Location", New Object() {objsession, pstrBarcode, pstrSKU_ID, pstrSerial_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends the model-in-location lookup; casting slot 0 gives the DataSet the server produced
        ''' for that call.
        ''' </summary>
        Public Function EndGetAsset_Full_Model_In_Location(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends nine values: session, source location, SKU, balance row, quantity, destination
        ''' location, item status, document type and mode. A Boolean comes back. The quantity is a
        ''' Double, so a fractional amount such as 2.5 leaves this method unrounded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Save_Relocate_Asset_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Save_Relocate_Asset_Sharp(ByVal objsession As Session, ByVal pstrLocation_Index As String, ByVal pstrSKU_Index As String, ByVal pstrAssetLocationBalance_Index As String, ByVal pdblMove_Qty As Double, ByVal pstrNewLocation_Index As String, ByVal pstrItemStatus_Index As String, ByVal pstrDocumentType_Index As String, ByVal pintMoveAssetMode As Integer) As Boolean
            ' The Double and Integer are boxed into the Object array. Serialization follows the
            ' declared parameter types of the named method, so putting either in the wrong slot
            ' shows up only at run time, not at compile time.
            Dim results() As Object = Me.Invoke("Save_Relocate_Asset_Sharp", New Object() {objsession, pstrLocation_Index, pstrSKU_Index, pstrAssetLocationBalance_Index, pdblMove_Qty, pstrNewLocation_Index, pstrItemStatus_Index, pstrDocumentType_Index, pintMoveAssetMode})
            ' If the reply slot were Nothing, CType would yield False, which looks the same as an
            ' explicit failure from the server.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the asset relocation without blocking. The callback and asyncState follow the
        ''' nine operation arguments and are not sent to the server.
        ''' </summary>
        Public Function BeginSave_Relocate_Asset_Sharp(ByVal objsession As Session, ByVal pstrLocation_Index As String, ByVal pstrSKU_Index As String, ByVal pstrAssetLocationBalance_Index As String, ByVal pdblMove_Qty As Double, ByVal pstrNewLocation_Index As String, ByVal pstrItemStatus_Index As String, ByVal pstrDocumentType_Index As String, ByVal pintMoveAssetMode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Save_Relocate_Asset_Sharp", New Object() {objsession, pstrLocation_Index, pstrSKU_Index, pstrAssetLocationBalance_Index, pdblMove_Qty, pstrNewLocation_Index, pstrItemStatus_Index, pstrDocumentType_Index, pintMoveAssetMode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Yields the relocation's Boolean outcome once the reply is in, or rethrows a fault; the
        ''' Boolean reflects only what the server reported.
        ''' </summary>
        Public Function EndSave_Relocate_Asset_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Relocates by total quantity with separate old and new item statuses and locations, plus
        ''' customer, ERP_Location_TO and PLot values. The eleven arguments appear in this order as
        ''' body elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Save_Relocate_Non_SN_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Save_Relocate_Non_SN_Sharp(ByVal objsession As Session, ByVal pstrDocumentType_Index As String, ByVal pstrSKU_Index As String, ByVal pstrOldItemStatus_Index As String, ByVal pstrNewItemStatus_Index As String, ByVal pstrOldLocation_Index As String, ByVal pstrNewLocation_Index As String, ByVal pdblTotal_Move_Qty As Double, ByVal pstrCustomer_Index As String, ByVal ERP_Location_TO As String, ByVal PLot As String) As Boolean
            ' The old/new pairs sit next to each other, status before location. Swapping
            ' pstrOldLocation_Index and pstrNewLocation_Index would send stock in the opposite
            ' direction without any client-side error.
            Dim results() As Object = Me.Invoke("Save_Relocate_Non_SN_Sharp", New Object() {objsession, pstrDocumentType_Index, pstrSKU_Index, pstrOldItemStatus_Index, pstrNewItemStatus_Index, pstrOldLocation_Index, pstrNewLocation_Index, pdblTotal_Move_Qty, pstrCustomer_Index, ERP_Location_TO, PLot})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of Save_Relocate_Non_SN_Sharp; its first eleven parameters must stay
        ''' aligned with the blocking version's array.
        ''' </summary>
        Public Function BeginSave_Relocate_Non_SN_Sharp(ByVal objsession As Session, ByVal pstrDocumentType_Index As String, ByVal pstrSKU_Index As String, ByVal pstrOldItemStatus_Index As String, ByVal pstrNewItemStatus_Index As String, ByVal pstrOldLocation_Index As String, ByVal pstrNewLocation_Index As String, ByVal pdblTotal_Move_Qty As Double, ByVal pstrCustomer_Index As String, ByVal ERP_Location_TO As String, ByVal PLot As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Save_Relocate_Non_SN_Sharp", New Object() {objsession, pstrDocumentType_Index, pstrSKU_Index, pstrOldItemStatus_Index, pstrNewItemStatus_Index, pstrOldLocation_Index, pstrNewLocation_Index, pdblTotal_Move_Qty, pstrCustomer_Index, ERP_Location_TO, PLot}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result of the non-serial relocation, or throws the server's fault
        ''' for it.
        ''' </summary>
        Public Function EndSave_Relocate_Non_SN_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends just the session and one transfer status index and receives a Boolean; the status
        ''' value is passed through unvalidated.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Confirm_TransferStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Confirm_TransferStatus(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String) As Boolean
            Dim results() As Object = Me.Invoke("Confirm_TransferStatus", New Object() {objsession, pstrTransferStatus_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Begins the confirmation without blocking; finish it with EndConfirm_TransferStatus using
        ''' the returned IAsyncResult.
        ''' </summary>
        Public Function BeginConfirm_TransferStatus(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Confirm_TransferStatus", New Object() {objsession, pstrTransferStatus_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A Nothing reply slot would read as False here, just as it does in the blocking method.
        ''' </summary>
        Public Function EndConfirm_TransferStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Fetches detail rows for one SKU index; the index is a string and is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSkuDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetSkuDetail(ByVal objsession As Session, ByVal pstrSku_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSkuDetail", New Object() {objsession, pstrSku_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking SKU detail request with the same two values.
        ''' </summary>
        Public Function BeginGetSkuDetail(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSkuDetail", New Object() {objsession, pstrSku_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the SKU detail DataSet from the completed call.
        ''' </summary>
        Public Function EndGetSkuDetail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Lists SKUs at a location given by alias, the same kind of key
        ''' GetLocationBalance_By_Alias takes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSku_By_Location", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetSku_By_Location(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSku_By_Location", New Object() {objsession, pstrLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the by-location SKU query asynchronously.
        ''' </summary>
        Public Function BeginGetSku_By_Location(ByVal objsession As Session, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSku_By_Location", New Object() {objsession, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends the by-location SKU query and casts its reply to a DataSet.
        ''' </summary>
        Public Function EndGetSku_By_Location(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The request body carries only the session, so the returned locations depend on
        ''' server-side data and on how the server reads that session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetLocation(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLocation", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous location list; with no other arguments, only the session, callback and
        ''' state are needed.
        ''' </summary>
        Public Function BeginGetLocation(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLocation", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the location DataSet or rethrows the failure of the list call.
        ''' </summary>
        Public Function EndGetLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Resolves a scanned barcode through the mapping table to SKU item data, sending the
        ''' session and barcode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_ItemByBarcodeMapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetSKU_ItemByBarcodeMapping(ByVal objsession As Session, ByVal pstr_barcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSKU_ItemByBarcodeMapping", New Object() {objsession, pstr_barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the barcode-to-SKU item lookup without blocking.
        ''' </summary>
        Public Function BeginGetSKU_ItemByBarcodeMapping(ByVal objsession As Session, ByVal pstr_barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSKU_ItemByBarcodeMapping", New Object() {objsession, pstr_barcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the barcode-to-SKU item lookup.
        ''' </summary>
        Public Function EndGetSKU_ItemByBarcodeMapping(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Looks up mapping rows by barcode and SKU index together, with the barcode first.
        ''' InsertBarcodeMapping takes the same two values in the opposite order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataBarcode_Mapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String, ByVal pstr_sku_index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataBarcode_Mapping", New Object() {objsession, pstr_barcode, pstr_sku_index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keeps barcode before SKU index, matching the blocking method's array.
        ''' </summary>
        Public Function BeginGetDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String, ByVal pstr_sku_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataBarcode_Mapping", New Object() {objsession, pstr_barcode, pstr_sku_index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the mapping rows for the barcode and SKU pair.
        ''' </summary>
        Public Function EndGetDataBarcode_Mapping(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' A check operation that returns a DataSet rather than a Boolean, so the answer has to be
        ''' read from the returned rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChkDataBarcode_Mapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ChkDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ChkDataBarcode_Mapping", New Object() {objsession, pstr_barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the barcode mapping check asynchronously.
        ''' </summary>
        Public Function BeginChkDataBarcode_Mapping(ByVal objsession As Session, ByVal pstr_barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ChkDataBarcode_Mapping", New Object() {objsession, pstr_barcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet from the mapping check; an empty table and a Nothing result are
        ''' separate outcomes for callers to handle.
        ''' </summary>
        Public Function EndChkDataBarcode_Mapping(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The parameter is named str_barcode here, not pstr_barcode as in the neighbouring calls.
        ''' Under Bare style that name becomes the element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataSkuByBarcodeMapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetDataSkuByBarcodeMapping(ByVal objsession As Session, ByVal str_barcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataSkuByBarcodeMapping", New Object() {objsession, str_barcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking form; the element name follows the named method's parameters, not the Begin
        ''' method's.
        ''' </summary>
        Public Function BeginGetDataSkuByBarcodeMapping(ByVal objsession As Session, ByVal str_barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataSkuByBarcodeMapping", New Object() {objsession, str_barcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends the SKU-by-barcode lookup and returns its DataSet.
        ''' </summary>
        Public Function EndGetDataSkuByBarcodeMapping(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Adds a mapping from SKU index and barcode, in that order. This is not a one-way call:
        ''' Invoke still waits for the response, and a failure arrives only as an exception because
        ''' nothing is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertBarcodeMapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Sub InsertBarcodeMapping(ByVal objsession As Session, ByVal pstr_sku_index As String, ByVal pstr_barcode As String)
            ' The reply array is discarded because the operation has no return value; completing
            ' without an exception is the only sign of success.
            Me.Invoke("InsertBarcodeMapping", New Object() {objsession, pstr_sku_index, pstr_barcode})
        End Sub
        
        ''' <summary>
        ''' Starts the insert; the callback fires when the server's empty reply or fault arrives.
        ''' </summary>
        Public Function BeginInsertBarcodeMapping(ByVal objsession As Session, ByVal pstr_sku_index As String, ByVal pstr_barcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertBarcodeMapping", New Object() {objsession, pstr_sku_index, pstr_barcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke is still required even with nothing to read, because it is where a fault from
        ''' the insert surfaces; skipping it would lose that error.
        ''' </summary>
        Public Sub EndInsertBarcodeMapping(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Removes a mapping by integer id, not by barcode and SKU, and reports the outcome as a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteBarcodeMapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function DeleteBarcodeMapping(ByVal objsession As Session, ByVal pint_Map_ID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("DeleteBarcodeMapping", New Object() {objsession, pint_Map_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Integer id is boxed into the array beside the session before the asynchronous send.
        ''' </summary>
        Public Function BeginDeleteBarcodeMapping(ByVal objsession As Session, ByVal pint_Map_ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteBarcodeMapping", New Object() {objsession, pint_Map_ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result of the delete; a Nothing reply slot would read as False.
        ''' </summary>
        Public Function EndDeleteBarcodeMapping(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends one SKU id string and returns a DataSet; the method name is kept as it stands
        ''' because BeginInvoke and Invoke look the operation up by that exact string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSku_Index_MutiBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetSku_Index_MutiBarcode(ByVal objsession As Session, ByVal pstrSku_Id As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSku_Index_MutiBarcode", New Object() {objsession, pstrSku_Id})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts GetSku_Index_MutiBarcode asynchronously.
        ''' </summary>
        Public Function BeginGetSku_Index_MutiBarcode(ByVal objsession As Session, ByVal pstrSku_Id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSku_Index_MutiBarcode", New Object() {objsession, pstrSku_Id}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet for the SKU id lookup.
        ''' </summary>
        Public Function EndGetSku_Index_MutiBarcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes pstrAnd through verbatim as the second element; nothing on this side inspects,
        ''' trims or escapes it before serialization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataBarcode_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetDataBarcode_Sharp(ByVal objsession As Session, ByVal pstrAnd As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataBarcode_Sharp", New Object() {objsession, pstrAnd})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetDataBarcode_Sharp; pstrAnd is sent exactly as given.
        ''' </summary>
        Public Function BeginGetDataBarcode_Sharp(ByVal objsession As Session, ByVal pstrAnd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataBarcode_Sharp", New Object() {objsession, pstrAnd}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet from GetDataBarcode_Sharp once the call completes.
        ''' </summary>
        Public Function EndGetDataBarcode_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a description plus four Integer bounds, start and end for model and for serial
        ''' number, and receives an Integer. Nothing here compares the bounds, so a start above its
        ''' end reaches the server unchanged, and a Nothing reply slot would cast to 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Barcode_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Insert_Barcode_Sharp(ByVal objsession As Session, ByVal pstrDescription As String, ByVal pintStart_Model As Integer, ByVal pintEnd_Model As Integer, ByVal pintStart_Serial_No As Integer, ByVal pintEnd_Serial_No As Integer) As Integer
            Dim results() As Object = Me.Invoke("Insert_Barcode_Sharp", New Object() {objsession, pstrDescription, pintStart_Model, pintEnd_Model, pintStart_Serial_No, pintEnd_Serial_No})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts Insert_Barcode_Sharp without blocking; the Integer result and any fault come
        ''' through EndInvoke on the returned IAsyncResult.
        ''' </summary>
        Public Function BeginInsert_Barcode_Sharp(ByVal objsession As Session, ByVal pstrDescription As String, ByVal pintStart_Model As Integer, ByVal pintEnd_Model As Integer, ByVal pintStart_Serial_No As Integer, ByVal pintEnd_Serial_No As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Insert_Barcode_Sharp", New Object() {objsession, pstrDescription, pintStart_Model, pintEnd_Model, pintStart_Serial_No, pintEnd_Serial_No}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
