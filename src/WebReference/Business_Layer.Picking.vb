' Makes SOAP calls to a remote service for picking lists, withdraw items, hand-overs, location
' checks, user lookup and package ratios, returning strings, numbers, flags or DataSets to the
' caller. Each operation has a blocking method that passes its operation name and an ordered
' argument array to the inherited Invoke, which sends a document/literal wrapped request, waits,
' and returns the decoded results with the return value in element 0. Most operations also have a
' Begin/End pair: Begin hands the same array to BeginInvoke and returns at once, and End must
' later receive that IAsyncResult to collect the value or rethrow the failure. The calls share
' only the state kept by the inherited protocol object, such as its Url, credentials and timeout,
' and with Option Strict Off the CType casts from Object are checked only at run time.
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
        ''' The attribute sets the SOAPAction, the request and response namespaces, literal encoding
        ''' and wrapped parameters. The server must declare the same values. In wrapped style each
        ''' argument travels as a child element named after the parameter, so a parameter name must
        ''' keep its exact spelling, including pstrWithDarw_No, or the server will not receive that
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithDrawIndex_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithDrawIndex_Sharp(ByVal objsession As Session, ByVal pstrWithDarw_No As String) As String
            ' Invoke finds this method by the name string to read its attribute and parameter
            ' metadata, so the string must match the method name exactly. The array must list the
            ' arguments in parameter order: session first, then the withdraw number.
            Dim results() As Object = Me.Invoke("GetWithDrawIndex_Sharp", New Object() {objsession, pstrWithDarw_No})
            ' Element 0 holds the decoded return value. If the server replies with a SOAP fault,
            ' Invoke throws a SoapException before this line runs, so a fault never shows up as a
            ' returned string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback runs when the response arrives,
        ''' and asyncState comes back unchanged as the AsyncState of the returned IAsyncResult, so
        ''' the caller can match completions to requests.
        ''' </summary>
        Public Function BeginGetWithDrawIndex_Sharp(ByVal objsession As Session, ByVal pstrWithDarw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithDrawIndex_Sharp", New Object() {objsession, pstrWithDarw_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Give this only the IAsyncResult returned by BeginGetWithDrawIndex_Sharp. If the call has
        ''' not finished, EndInvoke blocks until it does, and it rethrows any fault or transport
        ''' error raised during the asynchronous call.
        ''' </summary>
        Public Function EndGetWithDrawIndex_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes only the session, so any filtering of the returned list happens on the service
        ''' side from whatever the session carries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPickingList_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPickingList_Sharp(ByVal objsession As Session) As System.Data.DataSet
            ' The single-element array still has to match the one-parameter signature. Adding a
            ' parameter here without adding it to the signature would break the metadata lookup
            ' that Invoke performs.
            Dim results() As Object = Me.Invoke("GetPickingList_Sharp", New Object() {objsession})
            ' The response is deserialised into a DataSet, so callers read tables and columns by
            ' the names the service uses and get no compile-time checking of them.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPickingList_Sharp(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes the same one-element argument array as the blocking call, so both paths send
            ' an identical request.
            Return Me.BeginInvoke("GetPickingList_Sharp", New Object() {objsession}, callback, asyncState)
        End Function
        
        Public Function EndGetPickingList_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Converts element 0 to a DataSet just as the blocking version does. A different
            ' return shape from the service would fail here at run time, not at compile time.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' strwhere goes to the service as a plain string element. Nothing on this side checks or
        ''' changes its content, so its meaning and syntax are decided entirely by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPickingList_Ixlanor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPickingList_Ixlanor(ByVal objsession As Session, ByVal strwhere As String) As System.Data.DataSet
            ' Argument order is session, then strwhere, matching the signature that Invoke reads
            ' by name.
            Dim results() As Object = Me.Invoke("GetPickingList_Ixlanor", New Object() {objsession, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of the filtered list request. The filter string is captured in the
        ''' array at call time, so changing the caller's variable afterwards has no effect on the
        ''' request.
        ''' </summary>
        Public Function BeginGetPickingList_Ixlanor(ByVal objsession As Session, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPickingList_Ixlanor", New Object() {objsession, strwhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet for the asynchronous filtered request. Exceptions from the remote
        ''' call surface here, not in the Begin method.
        ''' </summary>
        Public Function EndGetPickingList_Ixlanor(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same session-only shape as GetPickingList_Sharp, but bound to a different SOAPAction, so
        ''' the two return whatever their separate server operations produce.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetHandOver", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHandOver(ByVal objsession As Session) As System.Data.DataSet
            ' Single-argument request. The method name string selects both the SOAP operation and
            ' the local metadata.
            Dim results() As Object = Me.Invoke("GetHandOver", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking counterpart of GetHandOver. It returns before any network reply arrives.
        ''' </summary>
        Public Function BeginGetHandOver(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHandOver", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Collects the hand-over DataSet. This must be called once per Begin call to observe the
        ''' outcome.
        ''' </summary>
        Public Function EndGetHandOver(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a count as Integer, keyed by a withdraw item location index passed as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCountAsset_ByStatusPicking_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCountAsset_ByStatusPicking_Sharp(ByVal objsession As Session, ByVal pstrWithdrawItemLocation_Index As String) As Integer
            ' The index is sent as a string element even though it names an index, so the caller
            ' must supply it in the text form the service expects.
            Dim results() As Object = Me.Invoke("GetCountAsset_ByStatusPicking_Sharp", New Object() {objsession, pstrWithdrawItemLocation_Index})
            ' With Option Strict Off, CType narrows the Object at run time. If element 0 were
            ' Nothing, CType would give 0 instead of throwing, so a zero result alone does not
            ' prove the service counted nothing.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Begin method for the count. The callback receives the IAsyncResult to pass to
        ''' EndGetCountAsset_ByStatusPicking_Sharp.
        ''' </summary>
        Public Function BeginGetCountAsset_ByStatusPicking_Sharp(ByVal objsession As Session, ByVal pstrWithdrawItemLocation_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCountAsset_ByStatusPicking_Sharp", New Object() {objsession, pstrWithdrawItemLocation_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Integer count from the asynchronous call, using the same run-time conversion
        ''' as the blocking version.
        ''' </summary>
        Public Function EndGetCountAsset_ByStatusPicking_Sharp(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Keyed by a withdraw index string, unlike the withdraw number used by
        ''' GetWithDrawIndex_Sharp. A caller can get the index from that method first and pass it
        ''' here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' Argument order is session, then withdraw index. Both are serialised as elements
            ' named after the parameters.
            Dim results() As Object = Me.Invoke("GetWithdrawItem_Sharp", New Object() {objsession, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem_Sharp", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous item request and returns its DataSet.
        ''' </summary>
        Public Function EndGetWithdrawItem_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes the same arguments as GetWithdrawItem_Sharp but calls a separate server operation,
        ''' so the shape of the returned rows is set by that operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem_GROUP_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem_GROUP_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' Only the operation name differs from the ungrouped call, so swapping the string
            ' would silently switch which server operation answers.
            Dim results() As Object = Me.Invoke("GetWithdrawItem_GROUP_Sharp", New Object() {objsession, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem_GROUP_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem_GROUP_Sharp", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the grouped DataSet from the asynchronous request.
        ''' </summary>
        Public Function EndGetWithdrawItem_GROUP_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keyed by withdraw number, not withdraw index, so callers must pass the number form here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem_GROUP_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String) As System.Data.DataSet
            ' Sends session and withdraw number in that order.
            Dim results() As Object = Me.Invoke("GetWithdrawItem_GROUP_LP", New Object() {objsession, pstrWithdraw_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem_GROUP_LP", New Object() {objsession, pstrWithdraw_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous grouped request by number.
        ''' </summary>
        Public Function EndGetWithdrawItem_GROUP_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sub with no return value. Success means only that Invoke returned without a fault,
        ''' because the response body carries nothing for the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Assign_Job_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Update_Assign_Job_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrUser_Index As String)
            ' The results array from Invoke is discarded because the operation returns nothing.
            ' Argument order is session, withdraw index, then user index.
            Me.Invoke("Update_Assign_Job_LP", New Object() {objsession, pstrWithdraw_Index, pstrUser_Index})
        End Sub
        
        Public Function BeginUpdate_Assign_Job_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrUser_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the update without waiting. The caller must still call
            ' EndUpdate_Assign_Job_LP to learn whether it failed.
            Return Me.BeginInvoke("Update_Assign_Job_LP", New Object() {objsession, pstrWithdraw_Index, pstrUser_Index}, callback, asyncState)
        End Function
        
        Public Sub EndUpdate_Assign_Job_LP(ByVal asyncResult As System.IAsyncResult)
            ' Returns nothing, but it is the only place where an exception from the asynchronous
            ' update is rethrown, so skipping it hides failures.
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Hand-over grouping keyed by withdraw index, parallel to GetWithdrawItem_GROUP_Sharp.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetHandOverItem_GROUP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHandOverItem_GROUP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' Session first, then withdraw index.
            Dim results() As Object = Me.Invoke("GetHandOverItem_GROUP", New Object() {objsession, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetHandOverItem_GROUP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHandOverItem_GROUP", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous hand-over grouping request.
        ''' </summary>
        Public Function EndGetHandOverItem_GROUP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same operation family as GetHandOverItem_GROUP, but keyed by withdraw number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetHandOverItem_GROUP_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHandOverItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String) As System.Data.DataSet
            ' Sends session and withdraw number to the number-keyed operation.
            Dim results() As Object = Me.Invoke("GetHandOverItem_GROUP_LP", New Object() {objsession, pstrWithdraw_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetHandOverItem_GROUP_LP(ByVal objsession As Session, ByVal pstrWithdraw_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHandOverItem_GROUP_LP", New Object() {objsession, pstrWithdraw_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the number-keyed asynchronous request.
        ''' </summary>
        Public Function EndGetHandOverItem_GROUP_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The first key is an Integer despite its string-style prefix, so it is serialised as a
        ''' numeric element. Passing text would require a conversion by the caller first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUser_By_Job", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUser_By_Job(ByVal objsession As Session, ByVal pstrPlanProcess_ID As Integer, ByVal pstrPlanDocument_Index As String) As System.Data.DataSet
            ' The array places session, the integer process id and the document index in the order
            ' the signature declares.
            Dim results() As Object = Me.Invoke("GetUser_By_Job", New Object() {objsession, pstrPlanProcess_ID, pstrPlanDocument_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetUser_By_Job(ByVal objsession As Session, ByVal pstrPlanProcess_ID As Integer, ByVal pstrPlanDocument_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUser_By_Job", New Object() {objsession, pstrPlanProcess_ID, pstrPlanDocument_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the user DataSet for the asynchronous request.
        ''' </summary>
        Public Function EndGetUser_By_Job(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Looks up withdraw items by a sales order number instead of a withdraw key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem_By_SalesOrder_No_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem_By_SalesOrder_No_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            ' Session, then sales order number.
            Dim results() As Object = Me.Invoke("GetWithdrawItem_By_SalesOrder_No_Sharp", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem_By_SalesOrder_No_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem_By_SalesOrder_No_Sharp", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous sales-order lookup.
        ''' </summary>
        Public Function EndGetWithdrawItem_By_SalesOrder_No_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Grouped variant of the sales-order lookup, with identical arguments and a different
        ''' server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItem_GROUP_By_SalesOrder_No_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItem_GROUP_By_SalesOrder_No_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWithdrawItem_GROUP_By_SalesOrder_No_Sharp", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItem_GROUP_By_SalesOrder_No_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItem_GROUP_By_SalesOrder_No_Sharp", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous grouped sales-order lookup.
        ''' </summary>
        Public Function EndGetWithdrawItem_GROUP_By_SalesOrder_No_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Combines a scanned barcode with a location index. Both are sent as strings in that order
        ''' after the session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPickingAsset_ByBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPickingAsset_ByBarcode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrLocation_index As String) As System.Data.DataSet
            ' Swapping pstrBarCode and pstrLocation_index in this array would send each value
            ' under the other's position, so keep the order aligned with the signature.
            Dim results() As Object = Me.Invoke("GetPickingAsset_ByBarcode", New Object() {objsession, pstrBarCode, pstrLocation_index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPickingAsset_ByBarcode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrLocation_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPickingAsset_ByBarcode", New Object() {objsession, pstrBarCode, pstrLocation_index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous barcode lookup.
        ''' </summary>
        Public Function EndGetPickingAsset_ByBarcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Resolves a location alias string to a string result returned in element 0. The parameter
        ''' name pstrLocationAlais must stay spelled as it is, because it names the wire element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLocation_Fromms_ByAlais", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLocation_Fromms_ByAlais(ByVal objsession As Session, ByVal pstrLocationAlais As String) As String
            ' Session, then the alias.
            Dim results() As Object = Me.Invoke("CheckLocation_Fromms_ByAlais", New Object() {objsession, pstrLocationAlais})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCheckLocation_Fromms_ByAlais(ByVal objsession As Session, ByVal pstrLocationAlais As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckLocation_Fromms_ByAlais", New Object() {objsession, pstrLocationAlais}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous alias check.
        ''' </summary>
        Public Function EndCheckLocation_Fromms_ByAlais(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Five keys after the session go out as one request, and the service answers with a single
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLocationPicking", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLocationPicking(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal pstrLocation_Index As String) As Boolean
            ' The six-element array must list session, withdraw index, barcode, SKU id, serial
            ' number and location index in exactly the signature's order, because all five keys
            ' are strings and a misordering would not be caught.
            Dim results() As Object = Me.Invoke("CheckLocationPicking", New Object() {objsession, pstrWithdraw_Index, pstrBarcode, pstrSKU_ID, pstrSerial_No, pstrLocation_Index})
            ' CType turns element 0 into Boolean at run time. A Nothing value would become False,
            ' which reads the same as a negative check.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCheckLocationPicking(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal pstrLocation_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form that carries the same six-element array.
            Return Me.BeginInvoke("CheckLocationPicking", New Object() {objsession, pstrWithdraw_Index, pstrBarcode, pstrSKU_ID, pstrSerial_No, pstrLocation_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result of the asynchronous location check.
        ''' </summary>
        Public Function EndCheckLocationPicking(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns a string, not a DataSet. Its content is whatever the service puts in element 0
        ''' for the withdraw, location and barcode given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItemData_ByLoc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItemData_ByLoc(ByVal objsession As Session, ByVal pstrWithDrawIndex As String, ByVal pstrLocation As String, ByVal pstrBarCode As String) As String
            ' Sends session, withdraw index, location, then barcode.
            Dim results() As Object = Me.Invoke("GetWithdrawItemData_ByLoc", New Object() {objsession, pstrWithDrawIndex, pstrLocation, pstrBarCode})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetWithdrawItemData_ByLoc(ByVal objsession As Session, ByVal pstrWithDrawIndex As String, ByVal pstrLocation As String, ByVal pstrBarCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItemData_ByLoc", New Object() {objsession, pstrWithDrawIndex, pstrLocation, pstrBarCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous lookup and returns its string.
        ''' </summary>
        Public Function EndGetWithdrawItemData_ByLoc(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Location rows for one withdraw index.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItemLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItemLocation(ByVal objsession As Session, ByVal pstrWithdraw_Index As String) As System.Data.DataSet
            ' Session, then withdraw index.
            Dim results() As Object = Me.Invoke("GetWithdrawItemLocation", New Object() {objsession, pstrWithdraw_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetWithdrawItemLocation(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdrawItemLocation", New Object() {objsession, pstrWithdraw_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the asynchronous location request.
        ''' </summary>
        Public Function EndGetWithdrawItemLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a Double for a SKU index and package index pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRatio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRatio(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrPackage_Index As String) As Double
            ' Session, SKU index, then package index. Swapping the two indexes would send each
            ' under the other's element name.
            Dim results() As Object = Me.Invoke("GetRatio", New Object() {objsession, pstrSKU_Index, pstrPackage_Index})
            ' Run-time CType to Double. A Nothing element would give 0.0, which a caller dividing
            ' by the ratio should guard against.
            Return CType(results(0),Double)
        End Function
        
        Public Function BeginGetRatio(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrPackage_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRatio", New Object() {objsession, pstrSKU_Index, pstrPackage_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Double from the asynchronous ratio request.
        ''' </summary>
        Public Function EndGetRatio(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' Narrows the location query by SKU index and location alias as well as withdraw index. It
        ''' is offered here only as a blocking call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdrawItemLocation_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWithdrawItemLocation_Sharp(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String, ByVal pstrLocation_Alias As String) As System.Data.DataSet
            ' Four-element array: session, withdraw index, SKU index, location alias, in signature
            ' order.
            Dim results() As Object = Me.Invoke("GetWithdrawItemLocation_Sharp", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index, pstrLocation_Alias})
            ' Element 0 is the DataSet, and a fault would already have been thrown by Invoke
            ' before this return.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
