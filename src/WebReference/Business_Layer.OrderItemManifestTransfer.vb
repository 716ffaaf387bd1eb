' Client-side SOAP proxy methods that call remote order, putaway, transport manifest and transfer
' operations through the base SoapHttpClientProtocol. Each operation appears as up to three
' members: a synchronous method marked with SoapDocumentMethodAttribute that calls Invoke, a Begin
' method that starts the same call with BeginInvoke, and an End method that calls EndInvoke and
' casts the first result. All three forms pass the operation name as a string and the arguments as
' an object array in declared parameter order, so that name and order are what tie a wrapper to
' its message. Every call sends a Session object first, and each Begin call must be paired with
' the End call for its own IAsyncResult to get the result or any fault.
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
        ''' Starts InsertOrderHeader_Sharp without blocking. BeginInvoke sends the same ordered
        ''' argument array a synchronous call would and returns at once. When the reply arrives the
        ''' callback runs, and asyncState comes back as IAsyncResult.AsyncState so the caller can
        ''' tell overlapping calls apart. Values are matched to request elements by position, so
        ''' swapping pstrOrder_No and pstrRef_No1 in the array would send each value under the
        ''' other's element. The callback and asyncState are never part of the message.
        ''' </summary>
        Public Function BeginInsertOrderHeader_Sharp(ByVal objsession As Session, ByVal pstrDocType As String, ByVal pstrSupplier_Index As String, ByVal pstrOrder_No As String, ByVal pstrCustomer_Index As String, ByVal pDateOrderDate As Date, ByVal pstrRef_No1 As String, ByVal pstrPO_No As String, ByVal pstrComment As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertOrderHeader_Sharp", New Object() {objsession, pstrDocType, pstrSupplier_Index, pstrOrder_No, pstrCustomer_Index, pDateOrderDate, pstrRef_No1, pstrPO_No, pstrComment}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call started by BeginInsertOrderHeader_Sharp, and asyncResult must be the
        ''' one that call returned. If the reply is not in yet, EndInvoke blocks until it is. It
        ''' also rethrows any SOAP fault or transport error, so a caller that never calls this
        ''' method never sees those failures.
        ''' </summary>
        Public Function EndInsertOrderHeader_Sharp(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply's value sits in the first slot as a string array. A value of another type
            ' makes CType throw InvalidCastException, and an absent value comes back as Nothing,
            ' not as an empty array.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' The attribute sets the SOAP action. With Literal use and Wrapped style, the arguments
        ''' travel as child elements of a single element named after the operation, in the given
        ''' request namespace, and the reply is unwrapped the same way. Invoke finds this metadata
        ''' by looking up a proxy method by the name string it receives, so that string must stay
        ''' identical to this method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertOrderItem_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderItem_Sharp(ByVal objsession As Session, ByVal podsOrderItem As System.Data.DataSet, ByVal pboolIsSerial As Boolean, ByVal pboonIsReturn As Boolean) As String
            ' The whole DataSet in podsOrderItem is serialized into the request as one element.
            ' The two Boolean flags follow as separate elements, in this order.
            Dim results() As Object = Me.Invoke("InsertOrderItem_Sharp", New Object() {objsession, podsOrderItem, pboolIsSerial, pboonIsReturn})
            ' The operation's single return value is always results(0). If the reply carries no
            ' value, CType of Nothing to String yields Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of InsertOrderItem_Sharp. The four values must appear in the same
        ''' order as in the synchronous array; otherwise the two paths send different messages for
        ''' the same arguments.
        ''' </summary>
        Public Function BeginInsertOrderItem_Sharp(ByVal objsession As Session, ByVal podsOrderItem As System.Data.DataSet, ByVal pboolIsSerial As Boolean, ByVal pboonIsReturn As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertOrderItem_Sharp", New Object() {objsession, podsOrderItem, pboolIsSerial, pboonIsReturn}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginInsertOrderItem_Sharp. A fault raised by the
        ''' service surfaces here as an exception, not in the Begin call.
        ''' </summary>
        Public Function EndInsertOrderItem_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same wrapped literal binding as the other operations. The four index strings are sent as
        ''' four separate elements, and none of them is checked or combined on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteOrderItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteOrderItem(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String, ByVal pstrPurChaseOrderItem_Index As String, ByVal pstrAssetLocationBalance_Index As String) As Boolean
            ' The array order must match the parameter order: order, order item, purchase order
            ' item and asset location balance index. Passing the order item index second and the
            ' order index first would send each under the other's element name.
            Dim results() As Object = Me.Invoke("DeleteOrderItem", New Object() {objsession, pstrOrder_Index, pstrOrderItem_Index, pstrPurChaseOrderItem_Index, pstrAssetLocationBalance_Index})
            ' CType converts a Nothing result to False, so from this side a False reply and an
            ' empty reply look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Builds the same four-index array as DeleteOrderItem, so both paths send identical
        ''' messages.
        ''' </summary>
        Public Function BeginDeleteOrderItem(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String, ByVal pstrPurChaseOrderItem_Index As String, ByVal pstrAssetLocationBalance_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteOrderItem", New Object() {objsession, pstrOrder_Index, pstrOrderItem_Index, pstrPurChaseOrderItem_Index, pstrAssetLocationBalance_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same Boolean conversion as the synchronous form: a missing value ends as False,
        ''' and a fault is rethrown here.
        ''' </summary>
        Public Function EndDeleteOrderItem(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The widest message in this class: 17 business values follow the session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveOrderItem_Non_SN_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveOrderItem_Non_SN_Sharp(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String, ByVal pSupplier_Index As String, ByVal Seq As Integer, ByVal pstrPO_No As String, ByVal pstrPO_Index As String, ByVal pstrPOItem_Index As String, ByVal pstrLocation_Index As String, ByVal pstrOrder_Time As String) As String
            ' The array holds 18 values at index 0 to 17, with DateOrder at 5, Qty at 7 and Seq at
            ' 12. Any parameter added or removed must be placed at the same index here and in
            ' BeginSaveOrderItem_Non_SN_Sharp, or the two paths drift apart. Qty is a Double, so a
            ' fractional quantity such as 2.5 is sent unchanged. DateOrder and pstrOrder_Time are
            ' separate elements, a Date and a String.
            Dim results() As Object = Me.Invoke("SaveOrderItem_Non_SN_Sharp", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, ItemStatus_Index, pSupplier_Index, Seq, pstrPO_No, pstrPO_Index, pstrPOItem_Index, pstrLocation_Index, pstrOrder_Time})
            ' Gives back the reply string as received. Nothing stands for an absent value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same 18-value array as SaveOrderItem_Non_SN_Sharp. Only callback and asyncState are
        ''' added, and they are never serialized.
        ''' </summary>
        Public Function BeginSaveOrderItem_Non_SN_Sharp(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String, ByVal pSupplier_Index As String, ByVal Seq As Integer, ByVal pstrPO_No As String, ByVal pstrPO_Index As String, ByVal pstrPOItem_Index As String, ByVal pstrLocation_Index As String, ByVal pstrOrder_Time As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveOrderItem_Non_SN_Sharp", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, ItemStatus_Index, pSupplier_Index, Seq, pstrPO_No, pstrPO_Index, pstrPOItem_Index, pstrLocation_Index, pstrOrder_Time}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure from the asynchronous save. Otherwise it returns the reply string,
        ''' or Nothing if the reply carried none.
        ''' </summary>
        Public Function EndSaveOrderItem_Non_SN_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends one SKU index and one serial number and asks for a Boolean answer. No local cache
        ''' or comparison takes part; every check is a round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckDuplicate_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckDuplicate_SN(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrSerial_No As String) As Boolean
            ' The SKU index goes before the serial number. Swapping them would send the serial
            ' number under the SKU element with no local error, since both are strings.
            Dim results() As Object = Me.Invoke("CheckDuplicate_SN", New Object() {objsession, pstrSKU_Index, pstrSerial_No})
            ' A Nothing result becomes False through CType.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same three-value array as CheckDuplicate_SN, in the same order.
        ''' </summary>
        Public Function BeginCheckDuplicate_SN(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckDuplicate_SN", New Object() {objsession, pstrSKU_Index, pstrSerial_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the reply is in if needed, then returns the Boolean. Nothing gives False.
        ''' </summary>
        Public Function EndCheckDuplicate_SN(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The suggested location and the actual location are each sent as an index plus an alias.
        ''' Parameter names are used as they stand.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SavePutaway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePutaway(ByVal objsession As Session, ByVal pstrOrderItem_Index As String, ByVal pstrSugguestLocation_Index As String, ByVal pstrSugguestLocation_Alias As String, ByVal pstrLocation_Index As String, ByVal pstrLocation_Alias As String, ByVal pdblTotal_Qty As Double) As String
            ' Seven values in order: session, order item index, suggested index and alias, actual
            ' index and alias, then the total quantity as a Double. The index and alias of one
            ' location sit next to each other, so mixing up the pairs would not be caught by type.
            Dim results() As Object = Me.Invoke("SavePutaway", New Object() {objsession, pstrOrderItem_Index, pstrSugguestLocation_Index, pstrSugguestLocation_Alias, pstrLocation_Index, pstrLocation_Alias, pdblTotal_Qty})
            ' Returns the reply string, or Nothing if the reply has no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same seven-value array as SavePutaway.
        ''' </summary>
        Public Function BeginSavePutaway(ByVal objsession As Session, ByVal pstrOrderItem_Index As String, ByVal pstrSugguestLocation_Index As String, ByVal pstrSugguestLocation_Alias As String, ByVal pstrLocation_Index As String, ByVal pstrLocation_Alias As String, ByVal pdblTotal_Qty As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SavePutaway", New Object() {objsession, pstrOrderItem_Index, pstrSugguestLocation_Index, pstrSugguestLocation_Alias, pstrLocation_Index, pstrLocation_Alias, pdblTotal_Qty}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous putaway and rethrows any fault from it.
        ''' </summary>
        Public Function EndSavePutaway(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Unlike SavePutaway, the line is identified by order index, SKU index and item status
        ''' index together, not by a single order item index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SavePutaway_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePutaway_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal pstrItemStatus_Index As String, ByVal pstrSugguestLocation_Index As String, ByVal pstrSugguestLocation_Alias As String, ByVal pstrLocation_Index As String, ByVal pstrLocation_Alias As String, ByVal pdblTotal_Qty As Double) As String
            ' Nine values: session, the three identifying indexes, the two location index and
            ' alias pairs, and the Double quantity last.
            Dim results() As Object = Me.Invoke("SavePutaway_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index, pstrItemStatus_Index, pstrSugguestLocation_Index, pstrSugguestLocation_Alias, pstrLocation_Index, pstrLocation_Alias, pdblTotal_Qty})
            ' The reply string comes from results(0) unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Must keep the nine values in the same order as SavePutaway_LP.
        ''' </summary>
        Public Function BeginSavePutaway_LP(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSKU_Index As String, ByVal pstrItemStatus_Index As String, ByVal pstrSugguestLocation_Index As String, ByVal pstrSugguestLocation_Alias As String, ByVal pstrLocation_Index As String, ByVal pstrLocation_Alias As String, ByVal pdblTotal_Qty As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SavePutaway_LP", New Object() {objsession, pstrOrder_Index, pstrSKU_Index, pstrItemStatus_Index, pstrSugguestLocation_Index, pstrSugguestLocation_Alias, pstrLocation_Index, pstrLocation_Alias, pdblTotal_Qty}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair with the IAsyncResult from BeginSavePutaway_LP.
        ''' </summary>
        Public Function EndSavePutaway_LP(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The session is the only argument, so any filtering can only come from the service or the
        ''' session contents.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVehicleType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVehicleType(ByVal objsession As Session) As System.Data.DataSet
            ' The request body holds just the session element.
            Dim results() As Object = Me.Invoke("GetVehicleType", New Object() {objsession})
            ' The DataSet comes back already deserialized, and CType only checks its type. Nothing
            ' is returned as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts GetVehicleType asynchronously with only the session in the message.
        ''' </summary>
        Public Function BeginGetVehicleType(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetVehicleType", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the deserialized DataSet or rethrows the call's error.
        ''' </summary>
        Public Function EndGetVehicleType(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes a manifest number and returns a string answer. No parsing happens here, so the
        ''' caller reads the string as it comes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckTransportManifestData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckTransportManifestData(ByVal objsession As Session, ByVal pstrManifest_No As String) As String
            ' Two elements: session, then the manifest number.
            Dim results() As Object = Me.Invoke("CheckTransportManifestData", New Object() {objsession, pstrManifest_No})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of CheckTransportManifestData with the same two values.
        ''' </summary>
        Public Function BeginCheckTransportManifestData(ByVal objsession As Session, ByVal pstrManifest_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckTransportManifestData", New Object() {objsession, pstrManifest_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the reply string, or Nothing, for the matching Begin call.
        ''' </summary>
        Public Function EndCheckTransportManifestData(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Looks the manifest up by its index, whereas GetTransportManifestData_LP takes a manifest
        ''' number. Passing a number here would still be sent, as both are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransportManifestData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransportManifestData(ByVal objsession As Session, ByVal pstrManifest_Index As String) As System.Data.DataSet
            ' Session first, then the manifest index.
            Dim results() As Object = Me.Invoke("GetTransportManifestData", New Object() {objsession, pstrManifest_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same two-value array as GetTransportManifestData.
        ''' </summary>
        Public Function BeginGetTransportManifestData(ByVal objsession As Session, ByVal pstrManifest_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransportManifestData", New Object() {objsession, pstrManifest_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the manifest DataSet or rethrows the error from the call.
        ''' </summary>
        Public Function EndGetTransportManifestData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns an Integer. boolIS_Inv is sent as a separate Boolean element after the sales
        ''' order number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransportCheckStatus_SO_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransportCheckStatus_SO_LP(ByVal objsession As Session, ByVal pstrSO_NO As String, ByVal boolIS_Inv As Boolean) As Integer
            ' Three values in order: session, sales order number, Boolean flag.
            Dim results() As Object = Me.Invoke("GetTransportCheckStatus_SO_LP", New Object() {objsession, pstrSO_NO, boolIS_Inv})
            ' results(0) arrives as a boxed Integer and CType unboxes it. If the value is absent,
            ' CType of Nothing yields 0, so a 0 return and an empty reply look the same to the
            ' caller.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Same three-value array as GetTransportCheckStatus_SO_LP.
        ''' </summary>
        Public Function BeginGetTransportCheckStatus_SO_LP(ByVal objsession As Session, ByVal pstrSO_NO As String, ByVal boolIS_Inv As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransportCheckStatus_SO_LP", New Object() {objsession, pstrSO_NO, boolIS_Inv}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the same Integer conversion: Nothing becomes 0, and a fault is rethrown here.
        ''' </summary>
        Public Function EndGetTransportCheckStatus_SO_LP(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Takes a manifest number, not the index used by GetTransportManifestData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransportManifestData_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransportManifestData_LP(ByVal objsession As Session, ByVal pstrManifest_No As String) As System.Data.DataSet
            ' Two elements: session and manifest number.
            Dim results() As Object = Me.Invoke("GetTransportManifestData_LP", New Object() {objsession, pstrManifest_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts GetTransportManifestData_LP with the same two values.
        ''' </summary>
        Public Function BeginGetTransportManifestData_LP(ByVal objsession As Session, ByVal pstrManifest_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransportManifestData_LP", New Object() {objsession, pstrManifest_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet from the reply, or Nothing if the reply has none.
        ''' </summary>
        Public Function EndGetTransportManifestData_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' strWhere is sent as text, exactly as the caller built it; nothing here escapes or checks
        ''' it. isSubManifest is an Integer, not a Boolean, so it goes as a numeric element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getTransportManifest_Summary", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTransportManifest_Summary(ByVal objsession As Session, ByVal strWhere As String, ByVal Status_Id As String, ByVal isSubManifest As Integer) As System.Data.DataSet
            ' Four values in order: session, strWhere, Status_Id, isSubManifest. Status_Id and
            ' strWhere are both strings, so swapping them would pass without a compile error.
            Dim results() As Object = Me.Invoke("getTransportManifest_Summary", New Object() {objsession, strWhere, Status_Id, isSubManifest})
            ' The summary DataSet comes back deserialized and is returned as is.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The operation name string keeps the lowercase spelling of getTransportManifest_Summary,
        ''' because it has to match the synchronous method's name exactly for the lookup.
        ''' </summary>
        Public Function BegingetTransportManifest_Summary(ByVal objsession As Session, ByVal strWhere As String, ByVal Status_Id As String, ByVal isSubManifest As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getTransportManifest_Summary", New Object() {objsession, strWhere, Status_Id, isSubManifest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the summary call and returns its DataSet, or rethrows the call's error.
        ''' </summary>
        Public Function EndgetTransportManifest_Summary(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Fetches the sales order items for one manifest, identified by its index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSOItem_ByManifest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSOItem_ByManifest(ByVal objsession As Session, ByVal pstrManifest_Index As String) As System.Data.DataSet
            ' Session, then manifest index.
            Dim results() As Object = Me.Invoke("GetSOItem_ByManifest", New Object() {objsession, pstrManifest_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same two values.
        ''' </summary>
        Public Function BeginGetSOItem_ByManifest(ByVal objsession As Session, ByVal pstrManifest_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSOItem_ByManifest", New Object() {objsession, pstrManifest_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the items DataSet or rethrows.
        ''' </summary>
        Public Function EndGetSOItem_ByManifest(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' No manifest argument is passed despite the name. Only the session goes in the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllSOData_ByManifest_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSOData_ByManifest_Sharp(ByVal objsession As Session) As System.Data.DataSet
            ' The request body holds just the session.
            Dim results() As Object = Me.Invoke("GetAllSOData_ByManifest_Sharp", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call with only the session in the message.
        ''' </summary>
        Public Function BeginGetAllSOData_ByManifest_Sharp(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllSOData_ByManifest_Sharp", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet from the reply for the matching Begin call.
        ''' </summary>
        Public Function EndGetAllSOData_ByManifest_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' pstrWhere is sent as text exactly as built by the caller. The same pattern holds for the
        ''' two detail queries below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransferOrderList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferOrderList(ByVal objsession As Session, ByVal pstrWhere As String) As System.Data.DataSet
            ' Session, then the condition text.
            Dim results() As Object = Me.Invoke("GetTransferOrderList", New Object() {objsession, pstrWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same two-value array as GetTransferOrderList.
        ''' </summary>
        Public Function BeginGetTransferOrderList(ByVal objsession As Session, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransferOrderList", New Object() {objsession, pstrWhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the list DataSet, or rethrows any fault.
        ''' </summary>
        Public Function EndGetTransferOrderList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same signature as GetTransferOrderList; only the operation name differs, so the name
        ''' string decides which query runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransferOrderListDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferOrderListDetail(ByVal objsession As Session, ByVal pstrWhere As String) As System.Data.DataSet
            ' Session, then the condition text.
            Dim results() As Object = Me.Invoke("GetTransferOrderListDetail", New Object() {objsession, pstrWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetTransferOrderListDetail.
        ''' </summary>
        Public Function BeginGetTransferOrderListDetail(ByVal objsession As Session, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransferOrderListDetail", New Object() {objsession, pstrWhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the detail DataSet for the matching Begin call.
        ''' </summary>
        Public Function EndGetTransferOrderListDetail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Differs from GetTransferOrderListDetail only by its operation name; the arguments are
        ''' the same two values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransferOrderListDetailNoGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferOrderListDetailNoGroup(ByVal objsession As Session, ByVal pstrWhere As String) As System.Data.DataSet
            ' Session, then the condition text.
            Dim results() As Object = Me.Invoke("GetTransferOrderListDetailNoGroup", New Object() {objsession, pstrWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same two-value array as GetTransferOrderListDetailNoGroup.
        ''' </summary>
        Public Function BeginGetTransferOrderListDetailNoGroup(ByVal objsession As Session, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransferOrderListDetailNoGroup", New Object() {objsession, pstrWhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the ungrouped detail DataSet or rethrows.
        ''' </summary>
        Public Function EndGetTransferOrderListDetailNoGroup(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The only operation here with no return value, so it is a Sub. It still waits for the
        ''' reply, and any fault is thrown as an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateTransferStatusLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateTransferStatusLocation(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String)
            ' The result array from Invoke is discarded. The call is still synchronous, and errors
            ' still propagate.
            Me.Invoke("UpdateTransferStatusLocation", New Object() {objsession, pstrTransferStatus_Index})
        End Sub
        
        ''' <summary>
        ''' Starts the status update. The returned IAsyncResult still has to be passed to
        ''' EndUpdateTransferStatusLocation.
        ''' </summary>
        Public Function BeginUpdateTransferStatusLocation(ByVal objsession As Session, ByVal pstrTransferStatus_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateTransferStatusLocation", New Object() {objsession, pstrTransferStatus_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns nothing, but it is the only place a failure of the asynchronous update becomes
        ''' visible.
        ''' </summary>
        Public Sub EndUpdateTransferStatusLocation(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is called for its blocking and its rethrowing of errors; the empty result
            ' array is ignored.
            Me.EndInvoke(asyncResult)
        End Sub
        
    End Class
    
End Namespace
