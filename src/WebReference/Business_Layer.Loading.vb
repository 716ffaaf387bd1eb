' Client calls to a remote SOAP web service for a loading workflow. Each remote operation has
' three members: a blocking method, and a Begin/End pair for asynchronous use. The blocking method
' packs its arguments into an object array, in the order they are declared, and passes it to the
' inherited Invoke. Invoke serializes them into a wrapped, literal SOAP request and returns the
' parts of the reply. Element 0 of that result is the operation's return value, and it is cast to
' the declared type. A Begin method starts the same exchange through BeginInvoke, and only the
' matching End method, given that IAsyncResult, yields the result. No state is kept here beyond
' what the inherited protocol class holds, such as its Url.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAPAction URI and both namespaces must match what the service publishes, or the
        ''' server will not dispatch the request. Wrapped means the arguments travel as child
        ''' elements of one element named after the method. Literal means they follow XML schema
        ''' rather than SOAP encoding. The Begin and End variants below have no attribute of their
        ''' own and reuse this one, because BeginInvoke looks the operation up by the same method
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSO_Loading", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSO_Loading(ByVal objsession As Session, ByVal strWhere As String) As System.Data.DataSet
            ' Invoke finds this method's metadata by the name string, so the string must equal the
            ' method name exactly. The array order must follow the parameter list. A fault
            ' returned by the server surfaces here as a SoapException, not as a return value.
            Dim results() As Object = Me.Invoke("GetSO_Loading", New Object() {objsession, strWhere})
            ' The reply carries one part for the return value, so results(0) is the DataSet
            ' deserialized from the response. The cast fails with an exception if that part is of
            ' some other type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the same exchange without blocking the caller. The callback runs once the reply
        ''' is in, and asyncState comes back through the IAsyncResult's AsyncState. Each call here
        ''' must be finished by EndGetSO_Loading with this same result object, or the reply is never
        ''' read.
        ''' </summary>
        Public Function BeginGetSO_Loading(ByVal objsession As Session, ByVal strWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSO_Loading", New Object() {objsession, strWhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pairs only with an IAsyncResult from BeginGetSO_Loading. A result from another Begin
        ''' method would be read against this method's return type.
        ''' </summary>
        Public Function EndGetSO_Loading(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke waits for the reply if it has not arrived. It also rethrows any fault or
            ' transport error from the request, so errors on the asynchronous path appear here
            ' rather than in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' With the Wrapped style the request element takes the method name when no other name is
        ''' given. Renaming CheckLoadingBacode therefore changes both the Invoke lookup key and the
        ''' element the server receives, while the SOAPAction here stays the same. The spelling has
        ''' to stay as it is unless the service changes too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLoadingBacode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLoadingBacode(ByVal objsession As Session, ByVal pstrBacode As String, ByVal pstrSO_Index As String) As System.Data.DataSet
            ' Three parts go out in this order: the session, the barcode, then the sales order
            ' index. Both strings are sent unchanged, so any trimming or checking of a scanned
            ' value must be done before this call.
            Dim results() As Object = Me.Invoke("CheckLoadingBacode", New Object() {objsession, pstrBacode, pstrSO_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckLoadingBacode(ByVal objsession As Session, ByVal pstrBacode As String, ByVal pstrSO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same three parts in the same order as the blocking call, then hands
            ' control back at once. The array here must be kept in step with the one in
            ' CheckLoadingBacode if either one changes.
            Return Me.BeginInvoke("CheckLoadingBacode", New Object() {objsession, pstrBacode, pstrSO_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckLoadingBacode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' pstrAND travels as a plain string beside the serial and the SKU index. The proxy adds
        ''' nothing to it and checks nothing, so what it may hold is decided only by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSerialNo_BystrAnd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSerialNo_BystrAnd(ByVal objsession As Session, ByVal pSerial As String, ByVal pSku_index As String, ByVal pstrAND As String) As System.Data.DataSet
            ' The array order is serial, SKU index, then pstrAND, matching the declaration. All
            ' three are String, so swapping two arguments at a call site still compiles but sends
            ' wrong values.
            Dim results() As Object = Me.Invoke("CheckSerialNo_BystrAnd", New Object() {objsession, pSerial, pSku_index, pstrAND})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckSerialNo_BystrAnd(ByVal objsession As Session, ByVal pSerial As String, ByVal pSku_index As String, ByVal pstrAND As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckSerialNo_BystrAnd", New Object() {objsession, pSerial, pSku_index, pstrAND}, callback, asyncState)
        End Function
        
        Public Function EndCheckSerialNo_BystrAnd(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Any fault raised by the serial check is rethrown here, not in
            ' BeginCheckSerialNo_BystrAnd.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This is the only operation here whose reply is an Integer. The reply's element is read
        ''' as an XML int, so a count above Integer.MaxValue on the service side could not be read
        ''' by this client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CountAsset_BySOitem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CountAsset_BySOitem(ByVal objsession As Session, ByVal pstrSOItem_Index As String) As Integer
            Dim results() As Object = Me.Invoke("CountAsset_BySOitem", New Object() {objsession, pstrSOItem_Index})
            ' In Visual Basic, CType of an Object holding Nothing to Integer yields 0. If
            ' results(0) ever came back as Nothing, the caller would see a count of 0, the same as
            ' a real zero.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginCountAsset_BySOitem(ByVal objsession As Session, ByVal pstrSOItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes the same sales order item index as the blocking call. The count is only
            ' available later, through EndCountAsset_BySOitem.
            Return Me.BeginInvoke("CountAsset_BySOitem", New Object() {objsession, pstrSOItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndCountAsset_BySOitem(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same Integer cast as the blocking method, so the same rule holds: Nothing in
            ' results(0) reads as 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Sends just the session and one sales order item index, and returns the service's DataSet
        ''' as it is. Which tables and columns it holds is set by the service, so callers must check
        ''' them before reading rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckQtySOItem_ByAssetLoading", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckQtySOItem_ByAssetLoading(ByVal objsession As Session, ByVal pstrSOItem_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckQtySOItem_ByAssetLoading", New Object() {objsession, pstrSOItem_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckQtySOItem_ByAssetLoading(ByVal objsession As Session, ByVal pstrSOItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the item index goes with the session. The callback is raised on a thread chosen
            ' by the protocol stack, not necessarily the caller's thread.
            Return Me.BeginInvoke("CheckQtySOItem_ByAssetLoading", New Object() {objsession, pstrSOItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckQtySOItem_ByAssetLoading(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSOItemData_Loading", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSOItemData_Loading(ByVal objsession As Session, ByVal pstrSO_Index As String) As System.Data.DataSet
            ' Keyed by the sales order index. GetSO_BySO_No below takes the order number instead,
            ' and both are String, so the compiler will not catch one passed in place of the
            ' other.
            Dim results() As Object = Me.Invoke("GetSOItemData_Loading", New Object() {objsession, pstrSO_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSOItemData_Loading(ByVal objsession As Session, ByVal pstrSO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSOItemData_Loading", New Object() {objsession, pstrSO_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetSOItemData_Loading(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSO_BySO_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSO_BySO_No(ByVal objsession As Session, ByVal pstrSO_No As String) As System.Data.DataSet
            ' Looks an order up by its number. The DataSet returned may be empty of rows, and the
            ' cast here only checks the type, not the content.
            Dim results() As Object = Me.Invoke("GetSO_BySO_No", New Object() {objsession, pstrSO_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSO_BySO_No(ByVal objsession As Session, ByVal pstrSO_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSO_BySO_No", New Object() {objsession, pstrSO_No}, callback, asyncState)
        End Function
        
        Public Function EndGetSO_BySO_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The whole DataSet is serialized as XML into the request. Its table and column names must
        ''' be the ones the service reads. The Boolean reply is the only result the caller gets
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLoadingData_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLoadingData_Sharp(ByVal objsession As Session, ByVal podsLoadingData As System.Data.DataSet) As Boolean
            Dim results() As Object = Me.Invoke("SaveLoadingData_Sharp", New Object() {objsession, podsLoadingData})
            ' CType of Nothing to Boolean gives False in Visual Basic, so a missing value and a
            ' reported failure look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSaveLoadingData_Sharp(ByVal objsession As Session, ByVal podsLoadingData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The DataSet is serialized when BeginInvoke builds the request. Changing it while the
            ' call is still being sent can alter what the server receives.
            Return Me.BeginInvoke("SaveLoadingData_Sharp", New Object() {objsession, podsLoadingData}, callback, asyncState)
        End Function
        
        Public Function EndSaveLoadingData_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckDuplicate_SN_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckDuplicate_SN_Sharp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String) As Boolean
            ' The order is barcode, serial number, then SKU index. CheckGrade2 and CheckSN_In_DO
            ' take the same three strings in the same order, which makes it easy to reuse one call
            ' site for another.
            Dim results() As Object = Me.Invoke("CheckDuplicate_SN_Sharp", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckDuplicate_SN_Sharp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument order as the blocking call. The Boolean answer is read only by
            ' EndCheckDuplicate_SN_Sharp.
            Return Me.BeginInvoke("CheckDuplicate_SN_Sharp", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckDuplicate_SN_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Nine parts go out: the session, the order index, the order number, the item index, the
        ''' SKU index, the old barcode and serial, then the new barcode and serial. All eight values
        ''' are String, so swapping old and new at a call site still compiles and sends the wrong
        ''' pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Save_Change_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Save_Change_SN(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrder_No As String, ByVal pstrSalesOrderItem_Index As String, ByVal pstrSKU_Index As String, ByVal pstrBarcode_Old As String, ByVal pstrSN_Old As String, ByVal pstrBarcode_New As String, ByVal pstrSN_New As String) As Boolean
            ' The array must list the arguments in exactly the declared order. Invoke maps them to
            ' request elements by position, not by the variable names used here.
            Dim results() As Object = Me.Invoke("Save_Change_SN", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrder_No, pstrSalesOrderItem_Index, pstrSKU_Index, pstrBarcode_Old, pstrSN_Old, pstrBarcode_New, pstrSN_New})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSave_Change_SN(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrder_No As String, ByVal pstrSalesOrderItem_Index As String, ByVal pstrSKU_Index As String, ByVal pstrBarcode_Old As String, ByVal pstrSN_Old As String, ByVal pstrBarcode_New As String, ByVal pstrSN_New As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Repeats the nine-part array of Save_Change_SN. A change to the parameter list must
            ' be made in both arrays and in this method's own parameter list.
            Return Me.BeginInvoke("Save_Change_SN", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrder_No, pstrSalesOrderItem_Index, pstrSKU_Index, pstrBarcode_Old, pstrSN_Old, pstrBarcode_New, pstrSN_New}, callback, asyncState)
        End Function
        
        Public Function EndSave_Change_SN(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' pdblTotal_Qty is sent as an XML double, which uses invariant formatting. For example,
        ''' 12.5 goes out as 12.5 whatever the client's culture, so a comma decimal separator on the
        ''' client does not reach the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Loading_Qty", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_Loading_Qty(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrderItem_Index As String, ByVal pdblTotal_Qty As Double) As Boolean
            ' Both indexes come before the quantity, matching the declaration. The order index is
            ' sent first, then the item index.
            Dim results() As Object = Me.Invoke("Update_Loading_Qty", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrderItem_Index, pdblTotal_Qty})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdate_Loading_Qty(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSalesOrderItem_Index As String, ByVal pdblTotal_Qty As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Update_Loading_Qty", New Object() {objsession, pstrSalesOrder_Index, pstrSalesOrderItem_Index, pdblTotal_Qty}, callback, asyncState)
        End Function
        
        Public Function EndUpdate_Loading_Qty(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As with the other Boolean replies, Nothing in results(0) becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Unlike the other save calls, this one returns a String. The caller must read the text
        ''' rather than test a flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveVehicle_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveVehicle_No(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrVehicle_ID As String) As String
            Dim results() As Object = Me.Invoke("SaveVehicle_No", New Object() {objsession, pstrSalesOrder_Index, pstrVehicle_ID})
            ' CType of Nothing to String gives Nothing, so callers should expect Nothing as well
            ' as text.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSaveVehicle_No(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrVehicle_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Order index first, then the vehicle ID, the same as SaveVehicle_No.
            Return Me.BeginInvoke("SaveVehicle_No", New Object() {objsession, pstrSalesOrder_Index, pstrVehicle_ID}, callback, asyncState)
        End Function
        
        Public Function EndSaveVehicle_No(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckGrade2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckGrade2(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String) As Boolean
            ' Sends the same barcode, serial and SKU index triple as CheckDuplicate_SN_Sharp, but
            ' to a different operation, so each call returns its own answer.
            Dim results() As Object = Me.Invoke("CheckGrade2", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckGrade2(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckGrade2", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckGrade2(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Keyed by the sales order number rather than an index. The service receives whatever
        ''' string is passed, with no check on the client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSalesItem_Change_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalesItem_Change_SN(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSalesItem_Change_SN", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Only the order number goes with the session, and it is sent in the same way as in the
        ''' blocking call.
        ''' </summary>
        Public Function BeginGetSalesItem_Change_SN(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSalesItem_Change_SN", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndGetSalesItem_Change_SN(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same three strings as CheckGrade2 but returns a String, not a Boolean. A
        ''' caller moving between the two must change how it reads the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSN_In_DO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSN_In_DO(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String) As String
            Dim results() As Object = Me.Invoke("CheckSN_In_DO", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index})
            ' The reply text is returned as sent. Nothing is possible and is passed through
            ' unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCheckSN_In_DO(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSN As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckSN_In_DO", New Object() {objsession, pstrBarcode, pstrSN, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckSN_In_DO(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Keyed by the sales order index, unlike GetSalesItem_Change_SN, which takes the order
        ''' number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSN_In_DO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSN_In_DO(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSN_In_DO", New Object() {objsession, pstrSalesOrder_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSN_In_DO(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The DataSet is only available after EndGetSN_In_DO runs with this IAsyncResult.
            Return Me.BeginInvoke("GetSN_In_DO", New Object() {objsession, pstrSalesOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetSN_In_DO(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends six index strings: the manifest, the manifest item, the sales order, the vehicle
        ''' type, the vehicle and the driver. All are String, so their order at the call site is not
        ''' checked by the compiler.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLoadingData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLoadingData(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrTransportManifestItem_Index As String, ByVal pstrSalesOrder_Index As String, ByVal pstrVehicleType_Index As String, ByVal pstrVehicle_Index As String, ByVal pstrDriver_Index As String) As Boolean
            ' The array keeps the declared order, and Invoke pairs each value with a request
            ' element by that position.
            Dim results() As Object = Me.Invoke("SaveLoadingData", New Object() {objsession, pstrTransportManifest_Index, pstrTransportManifestItem_Index, pstrSalesOrder_Index, pstrVehicleType_Index, pstrVehicle_Index, pstrDriver_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSaveLoadingData(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrTransportManifestItem_Index As String, ByVal pstrSalesOrder_Index As String, ByVal pstrVehicleType_Index As String, ByVal pstrVehicle_Index As String, ByVal pstrDriver_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Must list the same six indexes in the same order as SaveLoadingData. Otherwise the
            ' asynchronous path would store different fields than the blocking one.
            Return Me.BeginInvoke("SaveLoadingData", New Object() {objsession, pstrTransportManifest_Index, pstrTransportManifestItem_Index, pstrSalesOrder_Index, pstrVehicleType_Index, pstrVehicle_Index, pstrDriver_Index}, callback, asyncState)
        End Function
        
        Public Function EndSaveLoadingData(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Keyed by the manifest index, where SaveVehicle_No is keyed by the sales order index. The
        ''' two calls write against different records even though both take a vehicle value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveVehicle_License_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveVehicle_License_No(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrVehicle_License_No As String) As Boolean
            ' Manifest index first, then the license number, and a Boolean comes back.
            Dim results() As Object = Me.Invoke("SaveVehicle_License_No", New Object() {objsession, pstrTransportManifest_Index, pstrVehicle_License_No})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginSaveVehicle_License_No(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrVehicle_License_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveVehicle_License_No", New Object() {objsession, pstrTransportManifest_Index, pstrVehicle_License_No}, callback, asyncState)
        End Function
        
        Public Function EndSaveVehicle_License_No(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the sales order index and returns the service's DataSet as it is. An empty table
        ''' and a missing table are different cases that callers must tell apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAssetInSO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAssetInSO(ByVal objsession As Session, ByVal pstrSO_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAssetInSO", New Object() {objsession, pstrSO_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAssetInSO(ByVal objsession As Session, ByVal pstrSO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the asset query. The callback sees only asyncState, and the DataSet must be
            ' fetched with EndGetAssetInSO.
            Return Me.BeginInvoke("GetAssetInSO", New Object() {objsession, pstrSO_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetAssetInSO(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke rethrows any fault from the asset query here, and a result of any other
            ' type fails on the cast below.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
    
End Namespace
