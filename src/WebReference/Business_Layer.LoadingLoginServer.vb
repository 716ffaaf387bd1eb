' Sends warehouse operations such as loading, sales-order lookup, serial clearing, put-away,
' login, branch and database selection, and reserve, withdraw and barcode checks to a remote
' server as SOAP requests, through a client class built on SoapHttpClientProtocol. Every operation
' follows one pattern. A synchronous method carries SoapDocumentMethodAttribute, packs its
' arguments into an object array in declared order and passes the array with its own name to
' Invoke, which sends a document/literal wrapped request and returns the reply values with the
' return value at index 0. Most operations also have a Begin/End pair that sends the same name
' through BeginInvoke and EndInvoke. The caller keeps the IAsyncResult from Begin and must hand it
' to the matching End to get the result or the server's fault.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the SOAP action and the request and response namespaces. With
        ''' Literal use and Wrapped style, the arguments travel as child elements of one element
        ''' named after the method, each element named after its parameter, so renaming either the
        ''' method or a parameter changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLoadingData_Non_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLoadingData_Non_SN(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrSalesOrder_Index As String, ByVal pstrSKU_Index As String, ByVal pdblQty As Double, ByVal pstrVehicleType_Index As String, ByVal pstrVehicle_License_No As String, ByVal pstrSalesOrder_No As String) As Boolean
            ' The array order must match the parameter list above because Invoke maps entries to
            ' parameters by position. Seven of the eight values are strings, so swapping
            ' pstrSalesOrder_Index and pstrSKU_Index still compiles but sends each value under the
            ' other's element. pdblQty is boxed as a Double and written as an XML double. Invoke
            ' blocks until the reply arrives and raises a SoapException on a server fault.
            Dim results() As Object = Me.Invoke("SaveLoadingData_Non_SN", New Object() {objsession, pstrTransportManifest_Index, pstrSalesOrder_Index, pstrSKU_Index, pdblQty, pstrVehicleType_Index, pstrVehicle_License_No, pstrSalesOrder_No})
            ' Index 0 holds the operation's return value, and CType unboxes it. A Nothing there
            ' becomes False, so it cannot be told apart from a real False answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. BeginInvoke locates the request description
        ''' through the string SaveLoadingData_Non_SN, so the synchronous method above must keep
        ''' that exact name and its attribute for this pair to work.
        ''' </summary>
        Public Function BeginSaveLoadingData_Non_SN(ByVal objsession As Session, ByVal pstrTransportManifest_Index As String, ByVal pstrSalesOrder_Index As String, ByVal pstrSKU_Index As String, ByVal pdblQty As Double, ByVal pstrVehicleType_Index As String, ByVal pstrVehicle_License_No As String, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' callback is run when the reply has arrived, possibly on a worker thread rather than
            ' the caller's. asyncState comes back unchanged on the returned IAsyncResult, so a
            ' caller can tie the reply to its own context.
            Return Me.BeginInvoke("SaveLoadingData_Non_SN", New Object() {objsession, pstrTransportManifest_Index, pstrSalesOrder_Index, pstrSKU_Index, pdblQty, pstrVehicleType_Index, pstrVehicle_License_No, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult that BeginSaveLoadingData_Non_SN returned. EndInvoke waits
        ''' if the call is still running and rethrows any fault or transport error, so errors from
        ''' the asynchronous call surface here and not in Begin.
        ''' </summary>
        Public Function EndSaveLoadingData_Non_SN(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the sales order index and then the scanned barcode, and reads back a DataSet built
        ''' from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLoadingItem_Non_SN_By_Barcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoadingItem_Non_SN_By_Barcode(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLoadingItem_Non_SN_By_Barcode", New Object() {objsession, pstrSalesOrder_Index, pstrBarcode})
            ' CType to DataSet does no conversion, so a Nothing reply comes back as Nothing and
            ' callers must check it before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The argument array here must list the same values in the same order as the synchronous
        ''' call, or the asynchronous request would differ from the synchronous one.
        ''' </summary>
        Public Function BeginGetLoadingItem_Non_SN_By_Barcode(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLoadingItem_Non_SN_By_Barcode", New Object() {objsession, pstrSalesOrder_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndGetLoadingItem_Non_SN_By_Barcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes only the session and a sales order index, so the two-entry array below is the
        ''' whole request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLoading_Asset", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoading_Asset(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLoading_Asset", New Object() {objsession, pstrSalesOrder_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetLoading_Asset(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLoading_Asset", New Object() {objsession, pstrSalesOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetLoading_Asset(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Like every End method in this class, this reads results(0) only after EndInvoke has
            ' returned, so it never sees a partial reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends the session, sales order index and SKU index, in that order, and reads back a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Clear_SN_DO_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Clear_SN_DO_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSKU_Index As String) As Boolean
            Dim results() As Object = Me.Invoke("Clear_SN_DO_Sharp", New Object() {objsession, pstrSalesOrder_Index, pstrSKU_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginClear_SN_DO_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Both index arguments are strings, so their order in this array is checked only by
            ' the server, not by the compiler.
            Return Me.BeginInvoke("Clear_SN_DO_Sharp", New Object() {objsession, pstrSalesOrder_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndClear_SN_DO_Sharp(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Looks up by pstrSalesOrder_No, a number string, where the loading calls above take
        ''' pstrSalesOrder_Index. The two keys are separate parameters with different element names
        ''' on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSalesOrderData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalesOrderData(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSalesOrderData", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetSalesOrderData(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSalesOrderData", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        Public Function EndGetSalesOrderData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub, so the reply carries no value. Success is shown only by Invoke
        ''' returning without an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Clear_SN_Case_Return", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Clear_SN_Case_Return(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal pstrOrder_No As String)
            ' The array Invoke returns is discarded because there is no return value to read.
            Me.Invoke("Clear_SN_Case_Return", New Object() {objsession, pstrSalesOrder_No, pstrOrder_No})
        End Sub
        
        Public Function BeginClear_SN_Case_Return(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal pstrOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Clear_SN_Case_Return", New Object() {objsession, pstrSalesOrder_No, pstrOrder_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Still has to be called with the IAsyncResult from BeginClear_SN_Case_Return. It waits
        ''' for completion and is the only place a fault from the asynchronous call is raised.
        ''' </summary>
        Public Sub EndClear_SN_Case_Return(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Sends a single order item index with the session and returns the server's String as it
        ''' is. CType passes Nothing through, so a missing reply reaches the caller as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PutAway", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PutAway(ByVal objsession As Session, ByVal pOrderItem_Index As String) As String
            Dim results() As Object = Me.Invoke("PutAway", New Object() {objsession, pOrderItem_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPutAway(ByVal objsession As Session, ByVal pOrderItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The synchronous PutAway above must keep its name for this BeginInvoke lookup to find
            ' its request description.
            Return Me.BeginInvoke("PutAway", New Object() {objsession, pOrderItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndPutAway(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The three GetDataPutaway calls differ only in their key. One uses barcode, serial and
        ''' status; one uses SKU ID, serial and status; one uses barcode and serial without status.
        ''' Each sends its strings in declared order and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutaway_ByBarCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutaway_ByBarCode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrSerial As String, ByVal pstrStatus As String) As System.Data.DataSet
            ' pstrBarCode, pstrSerial and pstrStatus keep this order. Because all three are
            ' strings, a swap compiles and is still sent, just under the wrong element names.
            Dim results() As Object = Me.Invoke("GetDataPutaway_ByBarCode", New Object() {objsession, pstrBarCode, pstrSerial, pstrStatus})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutaway_ByBarCode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrSerial As String, ByVal pstrStatus As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutaway_ByBarCode", New Object() {objsession, pstrBarCode, pstrSerial, pstrStatus}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutaway_ByBarCode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutaway_BySKU_ID_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutaway_BySKU_ID_SN(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial As String, ByVal pstrStatus As String) As System.Data.DataSet
            ' The first key is pstrSKU_ID rather than a barcode, so this request's element names
            ' differ from GetDataPutaway_ByBarCode even though the values have the same shape.
            Dim results() As Object = Me.Invoke("GetDataPutaway_BySKU_ID_SN", New Object() {objsession, pstrSKU_ID, pstrSerial, pstrStatus})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutaway_BySKU_ID_SN(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial As String, ByVal pstrStatus As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutaway_BySKU_ID_SN", New Object() {objsession, pstrSKU_ID, pstrSerial, pstrStatus}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutaway_BySKU_ID_SN(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends no status value at all. The server receives only the barcode and serial elements,
        ''' not an empty status element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutaway_BySerial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutaway_BySerial(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrSerial As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataPutaway_BySerial", New Object() {objsession, pstrBarCode, pstrSerial})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutaway_BySerial(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutaway_BySerial", New Object() {objsession, pstrBarCode, pstrSerial}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutaway_BySerial(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes only the session and reads the reply as a string array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetConfigAutoUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConfigAutoUpdate(ByVal objsession As Session) As String()
            Dim results() As Object = Me.Invoke("GetConfigAutoUpdate", New Object() {objsession})
            ' CType to String() is a reference cast, so a Nothing reply gives Nothing, not an
            ' empty array, and callers must check it before indexing.
            Return CType(results(0),String())
        End Function
        
        Public Function BeginGetConfigAutoUpdate(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetConfigAutoUpdate", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetConfigAutoUpdate(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Sends the username, password, server name and port as five wrapped elements. The port is
        ''' a String here, so no numeric check happens on the client and an empty or non-numeric
        ''' value is sent as it is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Login_Server", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Server(ByVal objsession As Session, ByVal pstrUsername As String, ByVal pstrPassword As String, ByVal pstrServerName As String, ByVal pstrPort As String) As Boolean
            Dim results() As Object = Me.Invoke("Login_Server", New Object() {objsession, pstrUsername, pstrPassword, pstrServerName, pstrPort})
            ' A Nothing at index 0 unboxes to False, the same value as a refused login.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginLogin_Server(ByVal objsession As Session, ByVal pstrUsername As String, ByVal pstrPassword As String, ByVal pstrServerName As String, ByVal pstrPort As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The password travels in the same argument array as the other values, in the same
            ' position as in the synchronous call.
            Return Me.BeginInvoke("Login_Server", New Object() {objsession, pstrUsername, pstrPassword, pstrServerName, pstrPort}, callback, asyncState)
        End Function
        
        Public Function EndLogin_Server(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Has no parameters, so the request element named after the method is sent with no child
        ''' elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStatusDataBase", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStatusDataBase() As String
            ' New Object(-1) {} has an upper bound of -1 and so zero entries. That matches the
            ' empty parameter list of this method.
            Dim results() As Object = Me.Invoke("GetStatusDataBase", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetStatusDataBase(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same empty-array form, so the asynchronous request body matches the
            ' synchronous one.
            Return Me.BeginInvoke("GetStatusDataBase", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetStatusDataBase(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Needs no Session argument, so a client can call it without holding one. It returns the
        ''' DataSet from the reply unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadBranch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadBranch() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("LoadBranch", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoadBranch(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LoadBranch", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndLoadBranch(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Unlike Login_Server, takes UserName and Password as its only arguments, with no Session,
        ''' and returns a DataSet rather than a Boolean. Those two parameter names become the
        ''' element names in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUser(ByVal UserName As String, ByVal Password As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckUser", New Object() {UserName, Password})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckUser(ByVal UserName As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keep UserName before Password here. Both are strings, so a swap would go unnoticed
            ' until the server rejected it.
            Return Me.BeginInvoke("CheckUser", New Object() {UserName, Password}, callback, asyncState)
        End Function
        
        Public Function EndCheckUser(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a single Branch_Id string and returns a String. A one-entry array still goes
        ''' through the same wrapped request form as the larger calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SelectDB", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SelectDB(ByVal Branch_Id As String) As String
            Dim results() As Object = Me.Invoke("SelectDB", New Object() {Branch_Id})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSelectDB(ByVal Branch_Id As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SelectDB", New Object() {Branch_Id}, callback, asyncState)
        End Function
        
        Public Function EndSelectDB(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns a String, using the same empty-array form as
        ''' GetStatusDataBase.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Test2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Test2() As String
            Dim results() As Object = Me.Invoke("Test2", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginTest2(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Test2", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndTest2(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Has no Session. Its four strings, plocation_index, psku_index, pitemstatus_index and
        ''' pLot, must stay in this order, because they share the String type and the compiler
        ''' cannot catch a swap.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CHECK_ReserveBYTransection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CHECK_ReserveBYTransection(ByVal plocation_index As String, ByVal psku_index As String, ByVal pitemstatus_index As String, ByVal pLot As String) As String
            Dim results() As Object = Me.Invoke("CHECK_ReserveBYTransection", New Object() {plocation_index, psku_index, pitemstatus_index, pLot})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCHECK_ReserveBYTransection(ByVal plocation_index As String, ByVal psku_index As String, ByVal pitemstatus_index As String, ByVal pLot As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four values are repeated in the same order as the synchronous call. A change to
            ' the parameter list has to be made in both arrays.
            Return Me.BeginInvoke("CHECK_ReserveBYTransection", New Object() {plocation_index, psku_index, pitemstatus_index, pLot}, callback, asyncState)
        End Function
        
        Public Function EndCHECK_ReserveBYTransection(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This call and CheckWithdrawStatus below send the same pair, a session and
        ''' pstrWithdrawItem_Index, and differ only in the operation name. Calling the wrong one
        ''' compiles without complaint and asks the server a different question.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemStatus(ByVal objsession As Session, ByVal pstrWithdrawItem_Index As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckWithdrawItemStatus", New Object() {objsession, pstrWithdrawItem_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckWithdrawItemStatus(ByVal objsession As Session, ByVal pstrWithdrawItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemStatus", New Object() {objsession, pstrWithdrawItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawStatus(ByVal objsession As Session, ByVal pstrWithdrawItem_Index As String) As Boolean
            ' Only the string CheckWithdrawStatus here separates this request from
            ' CheckWithdrawItemStatus, so it must match the attribute's action name above.
            Dim results() As Object = Me.Invoke("CheckWithdrawStatus", New Object() {objsession, pstrWithdrawItem_Index})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckWithdrawStatus(ByVal objsession As Session, ByVal pstrWithdrawItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawStatus", New Object() {objsession, pstrWithdrawItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the session and an SKU index and returns a String read from index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getBarcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBarcode1(ByVal objsession As Session, ByVal pstrSku_Index As String) As String
            ' The operation name keeps the lowercase spelling getBarcode1. The strings given to
            ' Invoke and BeginInvoke must match the method as written, since they are used to find
            ' its request description.
            Dim results() As Object = Me.Invoke("getBarcode1", New Object() {objsession, pstrSku_Index})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetBarcode1(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Named BegingetBarcode1 so that the prefix sits in front of the operation name
            ' exactly as written.
            Return Me.BeginInvoke("getBarcode1", New Object() {objsession, pstrSku_Index}, callback, asyncState)
        End Function
        
        Public Function EndgetBarcode1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends the session, an SKU index and a barcode in that order, and blocks until the
        ''' Boolean answer arrives or a fault is raised.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckMultiBarcode_Promotion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckMultiBarcode_Promotion(ByVal objsession As Session, ByVal pstrSku_Index As String, ByVal pstrBarcode As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckMultiBarcode_Promotion", New Object() {objsession, pstrSku_Index, pstrBarcode})
            ' As in the other Boolean calls, a Nothing at index 0 unboxes to False, so the caller
            ' cannot tell that case from a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
    End Class

End Namespace
