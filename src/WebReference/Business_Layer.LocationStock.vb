' Wraps a remote SOAP web service as a typed client. Each operation has a blocking method and a
' Begin/End pair for asynchronous calls, and all of them go through the inherited
' SoapHttpClientProtocol Invoke, BeginInvoke and EndInvoke. A blocking method puts its arguments
' into an object array in declared order. The protocol sends them as a document-literal wrapped
' request, and the first element of the returned array is cast to the declared return type. Begin
' methods have no SOAP attribute of their own and find the operation through the name string, so
' every call uses the endpoint, timeout and credentials of the one inherited protocol instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI goes out as the SOAPAction header. Wrapped style puts each parameter in
        ''' an element named after that parameter, inside a wrapper element named after the
        ''' operation, in the tempuri.org namespace. Renaming objsession, Weight or Customer
        ''' therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SugguestLocation_ByCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SugguestLocation_ByCustomer(ByVal objsession As Session, ByVal Weight As String, ByVal Customer As String) As String
            ' Invoke finds this method's attribute by the string name, so the string must stay
            ' equal to the method name. Values are matched to parameters by position, so the array
            ' order must follow the parameter list. The call blocks until the reply arrives and
            ' raises a SoapException when the server returns a fault.
            Dim results() As Object = Me.Invoke("SugguestLocation_ByCustomer", New Object() {objsession, Weight, Customer})
            ' results(0) holds the deserialized return element. A nil or missing element arrives
            ' as Nothing, which CType passes through as a null String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends the same request without blocking the caller. The callback runs once the reply or
        ''' an error arrives, and asyncState is carried on the IAsyncResult for the caller's own
        ''' use.
        ''' </summary>
        Public Function BeginSugguestLocation_ByCustomer(ByVal objsession As Session, ByVal Weight As String, ByVal Customer As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke reads its SOAP settings from the attributed blocking method named by
            ' this string. Both the name and the argument order must match
            ' SugguestLocation_ByCustomer.
            Return Me.BeginInvoke("SugguestLocation_ByCustomer", New Object() {objsession, Weight, Customer}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by BeginSugguestLocation_ByCustomer. EndInvoke
        ''' waits if the call is still running, and any fault or transport error is raised here
        ''' rather than inside the callback.
        ''' </summary>
        Public Function EndSugguestLocation_ByCustomer(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Reserve is an Integer and is serialized as an int element. Sku_Index and Weight travel
        ''' as strings, and this proxy passes on whatever text the caller gives without parsing it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/guideLocationFullPallet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function guideLocationFullPallet(ByVal objsession As Session, ByVal Sku_Index As String, ByVal Weight As String, ByVal Reserve As Integer) As String
            ' The order is objsession, Sku_Index, Weight, Reserve. Swapping the two string entries
            ' would still serialize, but each value would go out under the other's element name,
            ' and the server would read them the wrong way round.
            Dim results() As Object = Me.Invoke("guideLocationFullPallet", New Object() {objsession, Sku_Index, Weight, Reserve})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginguideLocationFullPallet(ByVal objsession As Session, ByVal Sku_Index As String, ByVal Weight As String, ByVal Reserve As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four values in the same order as the blocking call, so both paths send
            ' identical requests.
            Return Me.BeginInvoke("guideLocationFullPallet", New Object() {objsession, Sku_Index, Weight, Reserve}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Gives the String result of guideLocationFullPallet once the asynchronous call has
        ''' finished. Calling it with an IAsyncResult from another Begin method does not return this
        ''' operation's result.
        ''' </summary>
        Public Function EndguideLocationFullPallet(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends only the session and Weight, so the request wrapper holds just two child elements,
        ''' with no SKU or customer key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/guideLocationMixPallet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function guideLocationMixPallet(ByVal objsession As Session, ByVal Weight As String) As String
            ' The name string and the two-element array must keep matching the signature above for
            ' the wrapped request to be built correctly.
            Dim results() As Object = Me.Invoke("guideLocationMixPallet", New Object() {objsession, Weight})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginguideLocationMixPallet(ByVal objsession As Session, ByVal Weight As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("guideLocationMixPallet", New Object() {objsession, Weight}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends a call started by BeginguideLocationMixPallet. The string result is taken from the
        ''' first array element, just as in the blocking form.
        ''' </summary>
        Public Function EndguideLocationMixPallet(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Only the session object is sent. The result is a DataSet rebuilt on the client from the
        ''' XML the service returns, with whatever tables and schema that XML carries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocation_Non_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocation_Non_SN(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLocation_Non_SN", New Object() {objsession})
            ' A nil response element comes back as Nothing, so a caller that reads Tables needs to
            ' check for it first.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetLocation_Non_SN(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLocation_Non_SN", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetLocation_Non_SN(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same DataSet cast as the blocking form. Any error from the service surfaces from
            ' EndInvoke on the line before.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' pstrSKU_Index is sent as a string element named pstrSKU_Index. The returned DataSet is
        ''' built from the service's XML in the same way as for GetLocation_Non_SN.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBalanceBySKU_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceBySKU_Index(ByVal objsession As Session, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetBalanceBySKU_Index", New Object() {objsession, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Argument order here must stay session, then pstrSKU_Index, matching the attributed
        ''' method.
        ''' </summary>
        Public Function BeginGetBalanceBySKU_Index(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBalanceBySKU_Index", New Object() {objsession, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetBalanceBySKU_Index(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' pstrWhere is sent as raw text next to the barcode. This proxy does not check or change
        ''' it, so the service receives exactly what the caller builds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBalanceBySKU_Barcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceBySKU_Barcode1(ByVal objsession As Session, ByVal pstrSKU_Barcode1 As String, ByVal pstrWhere As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetBalanceBySKU_Barcode1", New Object() {objsession, pstrSKU_Barcode1, pstrWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetBalanceBySKU_Barcode1(ByVal objsession As Session, ByVal pstrSKU_Barcode1 As String, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three arguments in the same order as the blocking call; the callback and asyncState
            ' are not part of the SOAP request.
            Return Me.BeginInvoke("GetBalanceBySKU_Barcode1", New Object() {objsession, pstrSKU_Barcode1, pstrWhere}, callback, asyncState)
        End Function
        
        Public Function EndGetBalanceBySKU_Barcode1(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns the same shape as GetBalanceBySKU_Barcode1, but sends only the session and
        ''' pstrWhere, with no separate barcode element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBalanceByBarcodeIxlanor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalanceByBarcodeIxlanor(ByVal objsession As Session, ByVal pstrWhere As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetBalanceByBarcodeIxlanor", New Object() {objsession, pstrWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetBalanceByBarcodeIxlanor(ByVal objsession As Session, ByVal pstrWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBalanceByBarcodeIxlanor", New Object() {objsession, pstrWhere}, callback, asyncState)
        End Function
        
        Public Function EndGetBalanceByBarcodeIxlanor(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Has the same parameter list as CheckStock_By_Location_SKU; only the operation name and
        ''' action URI differ. Putting the wrong name string here would silently call the other
        ''' operation with no compile error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckStock_By_Location_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckStock_By_Location_SN(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            ' The string CheckStock_By_Location_SN selects both the remote operation and the
            ' attribute read for this call.
            Dim results() As Object = Me.Invoke("CheckStock_By_Location_SN", New Object() {objsession, pstrLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckStock_By_Location_SN(ByVal objsession As Session, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckStock_By_Location_SN", New Object() {objsession, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        Public Function EndCheckStock_By_Location_SN(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckStock_By_Location_SKU", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckStock_By_Location_SKU(ByVal objsession As Session, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            ' The string CheckStock_By_Location_SKU is what tells this call apart from the SN
            ' variant, since the arguments are identical.
            Dim results() As Object = Me.Invoke("CheckStock_By_Location_SKU", New Object() {objsession, pstrLocation_Alias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckStock_By_Location_SKU(ByVal objsession As Session, ByVal pstrLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckStock_By_Location_SKU", New Object() {objsession, pstrLocation_Alias}, callback, asyncState)
        End Function
        
        Public Function EndCheckStock_By_Location_SKU(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The session and three string keys go out in the order barcode, serial number, SKU ID. A
        ''' single String comes back as the first array element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocation_By_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocation_By_SN(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSerial_No As String, ByVal pstrSKU_ID As String) As String
            Dim results() As Object = Me.Invoke("GetLocation_By_SN", New Object() {objsession, pstrBarcode, pstrSerial_No, pstrSKU_ID})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetLocation_By_SN(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrSerial_No As String, ByVal pstrSKU_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the same four-argument order as GetLocation_By_SN, so a value placed in the
            ' wrong slot would travel under the wrong element name.
            Return Me.BeginInvoke("GetLocation_By_SN", New Object() {objsession, pstrBarcode, pstrSerial_No, pstrSKU_ID}, callback, asyncState)
        End Function
        
        Public Function EndGetLocation_By_SN(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The reply carries a string array. CType to String() keeps the array as deserialized, and
        ''' a nil element gives Nothing rather than an empty array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPendingJob_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPendingJob_Sharp(ByVal objsession As Session) As String()
            Dim results() As Object = Me.Invoke("GetPendingJob_Sharp", New Object() {objsession})
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetPendingJob_Sharp(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPendingJob_Sharp", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Callers should check for Nothing before taking Length or looping over the returned
        ''' array.
        ''' </summary>
        Public Function EndGetPendingJob_Sharp(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' pintProcess_ID is an Integer and is serialized as an int element, unlike the text keys
        ''' most other operations here take.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentType_ItemsStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentType_ItemsStatus(ByVal objsession As Session, ByVal pintProcess_ID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDocumentType_ItemsStatus", New Object() {objsession, pintProcess_ID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDocumentType_ItemsStatus(ByVal objsession As Session, ByVal pintProcess_ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDocumentType_ItemsStatus", New Object() {objsession, pintProcess_ID}, callback, asyncState)
        End Function
        
        Public Function EndGetDocumentType_ItemsStatus(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub with no return value. Invoke still waits for the service's reply, and
        ''' a fault still raises an exception even though nothing is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetSKU_IsControlSN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetSKU_IsControlSN(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pintIsControlSN As Integer)
            ' The array returned by Invoke is thrown away because the operation declares no return
            ' element.
            Me.Invoke("SetSKU_IsControlSN", New Object() {objsession, pstrSKU_Index, pintIsControlSN})
        End Sub
        
        Public Function BeginSetSKU_IsControlSN(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pintIsControlSN As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetSKU_IsControlSN", New Object() {objsession, pstrSKU_Index, pintIsControlSN}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Still needed after BeginSetSKU_IsControlSN. Without it the completion is never observed,
        ''' and a fault from the service is never raised to the caller.
        ''' </summary>
        Public Sub EndSetSKU_IsControlSN(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations in this class, no session object is sent; the request
        ''' wrapper holds only the str element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getCustomerIndex", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerIndex(ByVal str As String) As String
            Dim results() As Object = Me.Invoke("getCustomerIndex", New Object() {str})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetCustomerIndex(ByVal str As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array has a single element because str is the only parameter of
            ' getCustomerIndex.
            Return Me.BeginInvoke("getCustomerIndex", New Object() {str}, callback, asyncState)
        End Function
        
        Public Function EndgetCustomerIndex(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The only operation here that returns a Boolean. QtyPerLoad is a Double and is sent as a
        ''' double element, and the six values go out in declared order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLoadingOverflow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLoadingOverflow(ByVal objsession As Session, ByVal Sku_Index As String, ByVal PLot As String, ByVal ERP_Location As String, ByVal Withdraw_Index As String, ByVal QtyPerLoad As Double) As Boolean
            Dim results() As Object = Me.Invoke("CheckLoadingOverflow", New Object() {objsession, Sku_Index, PLot, ERP_Location, Withdraw_Index, QtyPerLoad})
            ' CType to Boolean turns Nothing into False, so a missing result reads the same as a
            ' real False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckLoadingOverflow(ByVal objsession As Session, ByVal Sku_Index As String, ByVal PLot As String, ByVal ERP_Location As String, ByVal Withdraw_Index As String, ByVal QtyPerLoad As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckLoadingOverflow", New Object() {objsession, Sku_Index, PLot, ERP_Location, Withdraw_Index, QtyPerLoad}, callback, asyncState)
        End Function
        
        Public Function EndCheckLoadingOverflow(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean conversion matches the blocking form, including False for a Nothing
            ' result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' strWhere is sent as plain text with the session. The DataSet that comes back holds
        ''' whatever the service selects for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetControlBtnMobile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetControlBtnMobile(ByVal objsession As Session, ByVal strWhere As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetControlBtnMobile", New Object() {objsession, strWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetControlBtnMobile(ByVal objsession As Session, ByVal strWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetControlBtnMobile", New Object() {objsession, strWhere}, callback, asyncState)
        End Function
        
        Public Function EndGetControlBtnMobile(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The session, order index and barcode go out in that order. The reply is a DataSet
        ''' rebuilt from the service's XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSKU_By_Barcode_Mutiple_Order", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSKU_By_Barcode_Mutiple_Order(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckSKU_By_Barcode_Mutiple_Order", New Object() {objsession, pstrOrder_Index, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckSKU_By_Barcode_Mutiple_Order(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckSKU_By_Barcode_Mutiple_Order", New Object() {objsession, pstrOrder_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndCheckSKU_By_Barcode_Mutiple_Order(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' psrtOrder_Index and psrtBarcode are the element names used on the wire. Renaming them,
        ''' even to match the pstr names in CheckSKU_By_Barcode_Mutiple_Order, would change the
        ''' request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSKU_By_Barcode_Order", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSKU_By_Barcode_Order(ByVal objsession As Session, ByVal psrtOrder_Index As String, ByVal psrtBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSKU_By_Barcode_Order", New Object() {objsession, psrtOrder_Index, psrtBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSKU_By_Barcode_Order(ByVal objsession As Session, ByVal psrtOrder_Index As String, ByVal psrtBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the psrt-named values in the same order as GetSKU_By_Barcode_Order.
            Return Me.BeginInvoke("GetSKU_By_Barcode_Order", New Object() {objsession, psrtOrder_Index, psrtBarcode}, callback, asyncState)
        End Function
        
        Public Function EndGetSKU_By_Barcode_Order(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' sku_Index is the only key sent with the session, and the answer comes back as one
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomer_Ixlanor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomer_Ixlanor(ByVal objsession As Session, ByVal sku_Index As String) As String
            Dim results() As Object = Me.Invoke("GetCustomer_Ixlanor", New Object() {objsession, sku_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetCustomer_Ixlanor(ByVal objsession As Session, ByVal sku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCustomer_Ixlanor", New Object() {objsession, sku_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetCustomer_Ixlanor(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' TableName, FieldSelect and strWhere travel as plain strings. This proxy builds nothing
        ''' from them, so their contents are decided entirely by the caller and passed to the
        ''' service unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataTableFromDB", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataTableFromDB(ByVal objsession As Session, ByVal TableName As String, ByVal FieldSelect As String, ByVal strWhere As String) As System.Data.DataSet
            ' Four arguments in declared order. The returned DataSet is cast as in the other
            ' DataSet operations, and a nil reply gives Nothing.
            Dim results() As Object = Me.Invoke("GetDataTableFromDB", New Object() {objsession, TableName, FieldSelect, strWhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataTableFromDB(ByVal objsession As Session, ByVal TableName As String, ByVal FieldSelect As String, ByVal strWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataTableFromDB", New Object() {objsession, TableName, FieldSelect, strWhere}, callback, asyncState)
        End Function
        
        Public Function EndGetDataTableFromDB(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same three strings as GetDataTableFromDB but is declared As Object. The result
        ''' is returned without a cast, and its runtime type depends on what the serializer produced
        ''' for the response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetScalarFromDB", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetScalarFromDB(ByVal objsession As Session, ByVal TableName As String, ByVal FieldSelect As String, ByVal strWhere As String) As Object
            Dim results() As Object = Me.Invoke("GetScalarFromDB", New Object() {objsession, TableName, FieldSelect, strWhere})
            ' Because there is no CType, callers must check for Nothing and convert the value
            ' themselves before using it as a number or string.
            Return results(0)
        End Function
        
        Public Function BeginGetScalarFromDB(ByVal objsession As Session, ByVal TableName As String, ByVal FieldSelect As String, ByVal strWhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request as GetScalarFromDB; the callback only signals completion and
            ' carries no value of its own.
            Return Me.BeginInvoke("GetScalarFromDB", New Object() {objsession, TableName, FieldSelect, strWhere}, callback, asyncState)
        End Function
        
        Public Function EndGetScalarFromDB(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the uncast first element, as in the blocking form, so the caller does the
            ' type conversion after EndInvoke completes.
            Return results(0)
        End Function
    End Class
    
End Namespace
