' Client-side SOAP proxy calls for a remote business-layer service that handles location
' reservations, order inserts and lookups of locations, document types, SKUs, item statuses,
' serial numbers and pallet numbers. Each operation has a blocking method that calls Invoke and
' casts the first slot of the returned array. Most operations also have a Begin/End pair that runs
' the same operation through BeginInvoke and EndInvoke. Both forms name the operation by the same
' string and pass the arguments in the same order, and the framework uses that name to find the
' attributed method that shapes the message. The session object is always the first argument, and
' each Begin result must be handed to its matching End method.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts Insert_OrderGroup without blocking. BeginInvoke takes the SOAP mapping from the
        ''' class method whose name matches this string, so the name and the two-element order
        ''' (session first, then the order-detail DataSet) must match that method. The callback runs
        ''' when the reply arrives, and asyncState comes back unchanged in the IAsyncResult.
        ''' </summary>
        Public Function BeginInsert_OrderGroup(ByVal objsession As Session, ByVal _dsOrderDetail As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Insert_OrderGroup", New Object() {objsession, _dsOrderDetail}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult returned by BeginInsert_OrderGroup. EndInvoke blocks until the
        ''' reply has arrived and rethrows any fault raised during the call, so errors from the
        ''' asynchronous path only appear here.
        ''' </summary>
        Public Function EndInsert_OrderGroup(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Invoke and EndInvoke return the function result in slot 0, followed by any out
            ' values. If that slot is Nothing, CType gives False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Document/literal with wrapped parameters: the request body is one element named after
        ''' the operation, with one child per parameter named after it. Renaming strlocation_Index
        ''' or strCustomer_Index therefore changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getLocationbalanceByLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLocationbalanceByLocation(ByVal objsession As Session, ByVal strlocation_Index As String, ByVal strCustomer_Index As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response is parsed. A SOAP fault surfaces
            ' as a SoapException, not as a Nothing result.
            Dim results() As Object = Me.Invoke("getLocationbalanceByLocation", New Object() {objsession, strlocation_Index, strCustomer_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends the same operation name and argument order as getLocationbalanceByLocation. The
        ''' callback and asyncState only control completion and are not sent to the service.
        ''' </summary>
        Public Function BegingetLocationbalanceByLocation(ByVal objsession As Session, ByVal strlocation_Index As String, ByVal strCustomer_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getLocationbalanceByLocation", New Object() {objsession, strlocation_Index, strCustomer_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet for the call started by BegingetLocationbalanceByLocation. If that
        ''' call has not finished yet, this blocks until it has.
        ''' </summary>
        Public Function EndgetLocationbalanceByLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Wrapped literal style means strLocation_Alias and strwhere travel as elements with
        ''' exactly those names, under an element named getLocationAlias.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getLocationAlias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLocationAlias(ByVal objsession As Session, ByVal strLocation_Alias As String, ByVal strwhere As String) As System.Data.DataSet
            ' The array order must follow the signature. If the two String arguments were swapped
            ' here, the code would still compile but each value would arrive under the other's
            ' element name.
            Dim results() As Object = Me.Invoke("getLocationAlias", New Object() {objsession, strLocation_Alias, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same operation and argument order as getLocationAlias, started without blocking. The
        ''' result is collected through EndgetLocationAlias.
        ''' </summary>
        Public Function BegingetLocationAlias(ByVal objsession As Session, ByVal strLocation_Alias As String, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getLocationAlias", New Object() {objsession, strLocation_Alias, strwhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BegingetLocationAlias. Passing one from a different
        ''' Begin call would cast that operation's reply as a DataSet.
        ''' </summary>
        Public Function EndgetLocationAlias(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Process_id is declared as a String, so whatever text the caller supplies is sent as-is
        ''' in the Process_id element. No conversion happens on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getDocumentType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDocumentType(ByVal objsession As Session, ByVal Process_id As String, ByVal strwhere As String) As System.Data.DataSet
            ' The three values are packed in signature order: session, Process_id, then strwhere.
            ' Both this call and BegingetDocumentType rely on that order.
            Dim results() As Object = Me.Invoke("getDocumentType", New Object() {objsession, Process_id, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of getDocumentType. The callback fires once the reply is ready, and
        ''' EndgetDocumentType must then be called to read it.
        ''' </summary>
        Public Function BegingetDocumentType(ByVal objsession As Session, ByVal Process_id As String, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getDocumentType", New Object() {objsession, Process_id, strwhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the getDocumentType reply is in and returns its DataSet. Exceptions from
        ''' the remote call are rethrown here.
        ''' </summary>
        Public Function EndgetDocumentType(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes only the session and one filter string. The whole result comes back as a DataSet
        ''' in slot 0 of the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getSkuData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSkuData(ByVal objsession As Session, ByVal strwhere As String) As System.Data.DataSet
            ' Invoke serializes the session and strwhere into the wrapped request, then
            ' deserializes the reply before returning.
            Dim results() As Object = Me.Invoke("getSkuData", New Object() {objsession, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts getSkuData without blocking. The same two-element argument array as the blocking
        ''' form keeps both paths producing identical messages.
        ''' </summary>
        Public Function BegingetSkuData(ByVal objsession As Session, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getSkuData", New Object() {objsession, strwhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a getSkuData call started by BegingetSkuData and casts its slot 0 to DataSet.
        ''' </summary>
        Public Function EndgetSkuData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same shape as getSkuData: the session plus one filter string, with a DataSet in reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getItemStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getItemStatus(ByVal objsession As Session, ByVal strwhere As String) As System.Data.DataSet
            ' The operation string must equal the method name getItemStatus, because Invoke looks
            ' up the SOAP mapping by that name.
            Dim results() As Object = Me.Invoke("getItemStatus", New Object() {objsession, strwhere})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of getItemStatus. The returned IAsyncResult is the only handle for
        ''' collecting the reply.
        ''' </summary>
        Public Function BegingetItemStatus(ByVal objsession As Session, ByVal strwhere As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getItemStatus", New Object() {objsession, strwhere}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the getItemStatus DataSet. It waits for completion if the call is still running.
        ''' </summary>
        Public Function EndgetItemStatus(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends only the session. The answer is a DataSet rather than a Date value, so callers
        ''' read the value out of its tables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDate(ByVal objsession As Session) As System.Data.DataSet
            ' The argument array has a single element. Wrapped style still sends it inside a
            ' getDate element.
            Dim results() As Object = Me.Invoke("getDate", New Object() {objsession})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts getDate without blocking. The session is again the only value sent.
        ''' </summary>
        Public Function BegingetDate(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getDate", New Object() {objsession}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes a getDate call. Like the blocking form, it returns the DataSet in slot 0.
        ''' </summary>
        Public Function EndgetDate(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Unlike most lookups here, this returns a single String built from slot 0. If that slot
        ''' is Nothing, the caller gets Nothing, not an empty string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getItemStatus_Index_By_DocType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getItemStatus_Index_By_DocType(ByVal objsession As Session, ByVal pDocumentType_Index As String) As String
            ' pDocumentType_Index travels as a string element named after the parameter, alongside
            ' the session.
            Dim results() As Object = Me.Invoke("getItemStatus_Index_By_DocType", New Object() {objsession, pDocumentType_Index})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of getItemStatus_Index_By_DocType. It uses the same two-element
        ''' argument order.
        ''' </summary>
        Public Function BegingetItemStatus_Index_By_DocType(ByVal objsession As Session, ByVal pDocumentType_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getItemStatus_Index_By_DocType", New Object() {objsession, pDocumentType_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts the completed reply to String. The same Nothing rule as the blocking form applies.
        ''' </summary>
        Public Function EndgetItemStatus_Index_By_DocType(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes the session and a BarCode string and returns a Boolean built from slot 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/fnDeletetmp_LocationReserv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnDeletetmp_LocationReserv(ByVal objsession As Session, ByVal BarCode As String) As Boolean
            ' BarCode is sent under the element name BarCode. Renaming the parameter would change
            ' that element name.
            Dim results() As Object = Me.Invoke("fnDeletetmp_LocationReserv", New Object() {objsession, BarCode})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of fnDeletetmp_LocationReserv. Completion is read through
        ''' EndfnDeletetmp_LocationReserv.
        ''' </summary>
        Public Function BeginfnDeletetmp_LocationReserv(ByVal objsession As Session, ByVal BarCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("fnDeletetmp_LocationReserv", New Object() {objsession, BarCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean from the finished call. A Nothing slot converts to False.
        ''' </summary>
        Public Function EndfnDeletetmp_LocationReserv(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the same session and BarCode inputs as fnDeletetmp_LocationReserv but returns a
        ''' DataSet instead of a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/fnCheckttmp_LocationReserv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnCheckttmp_LocationReserv(ByVal objsession As Session, ByVal BarCode As String) As System.Data.DataSet
            ' Slot 0 is cast straight to DataSet. If the reply holds some other type, CType throws
            ' InvalidCastException.
            Dim results() As Object = Me.Invoke("fnCheckttmp_LocationReserv", New Object() {objsession, BarCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts fnCheckttmp_LocationReserv without blocking, using the same argument order as the
        ''' blocking form.
        ''' </summary>
        Public Function BeginfnCheckttmp_LocationReserv(ByVal objsession As Session, ByVal BarCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("fnCheckttmp_LocationReserv", New Object() {objsession, BarCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call and returns its DataSet. Remote faults are rethrown at this point.
        ''' </summary>
        Public Function EndfnCheckttmp_LocationReserv(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Three string-like inputs: the session, BarCode and Location_Alias, in that order. The
        ''' reply is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/fntmp_Receive_LocationLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fntmp_Receive_LocationLock(ByVal objsession As Session, ByVal BarCode As String, ByVal Location_Alias As String) As Boolean
            ' The element names BarCode and Location_Alias come from the parameter names of this
            ' method, so keep them unchanged.
            Dim results() As Object = Me.Invoke("fntmp_Receive_LocationLock", New Object() {objsession, BarCode, Location_Alias})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of fntmp_Receive_LocationLock. It passes the same three values in the
        ''' same order.
        ''' </summary>
        Public Function Beginfntmp_Receive_LocationLock(ByVal objsession As Session, ByVal BarCode As String, ByVal Location_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("fntmp_Receive_LocationLock", New Object() {objsession, BarCode, Location_Alias}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean reply. It blocks if the operation has not completed.
        ''' </summary>
        Public Function Endfntmp_Receive_LocationLock(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Six values follow the session: pLocation_Alias, SO_NO, LOT, SKU_Index and strBarcode.
        ''' All are strings, so a misordered argument is not caught when compiling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/fncLocationReserve", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fncLocationReserve(ByVal objsession As Session, ByVal pLocation_Alias As String, ByVal SO_NO As String, ByVal LOT As String, ByVal SKU_Index As String, ByVal strBarcode As String) As Boolean
            ' The array repeats the signature order exactly. The service matches each value by its
            ' position-derived element name.
            Dim results() As Object = Me.Invoke("fncLocationReserve", New Object() {objsession, pLocation_Alias, SO_NO, LOT, SKU_Index, strBarcode})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of fncLocationReserve. The callback and asyncState are appended after
        ''' the six operation arguments.
        ''' </summary>
        Public Function BeginfncLocationReserve(ByVal objsession As Session, ByVal pLocation_Alias As String, ByVal SO_NO As String, ByVal LOT As String, ByVal SKU_Index As String, ByVal strBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("fncLocationReserve", New Object() {objsession, pLocation_Alias, SO_NO, LOT, SKU_Index, strBarcode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result of the reservation call started by BeginfncLocationReserve.
        ''' </summary>
        Public Function EndfncLocationReserve(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the session and a single location alias, and returns a Boolean built from slot 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckTotalLocationForTransfer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckTotalLocationForTransfer(ByVal objsession As Session, ByVal pLocation_Alias As String) As Boolean
            ' Synchronous call. The thread waits for the full round trip before the cast on the
            ' next line runs.
            Dim results() As Object = Me.Invoke("CheckTotalLocationForTransfer", New Object() {objsession, pLocation_Alias})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of CheckTotalLocationForTransfer, with the same two-element argument
        ''' array.
        ''' </summary>
        Public Function BeginCheckTotalLocationForTransfer(ByVal objsession As Session, ByVal pLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckTotalLocationForTransfer", New Object() {objsession, pLocation_Alias}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes CheckTotalLocationForTransfer and converts slot 0 to Boolean.
        ''' </summary>
        Public Function EndCheckTotalLocationForTransfer(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes 29 values including the session. Exp_Date and Mfg_Date are Date values sent as XML
        ''' date-times, while Order_Date and Order_Time are strings sent as given. Qty, Total_Qty,
        ''' Total_Weight and Unit_Weight are Doubles, and isMfg_Date and isExp_Date are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_Order", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Insert_Order(ByVal objsession As Session, ByVal Location_Index As String, ByVal ERP_Location As String, ByVal Order_Date As String, ByVal Order_Time As String, ByVal Exp_Date As Date, ByVal Mfg_Date As Date, ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal ItemStatus_Index As String, ByVal Package_Index As String, ByVal plot As String, ByVal DocumentType_Index As String, ByVal Qty As Double, ByVal Total_Qty As Double, ByVal Pallet_No As String, ByVal Pallet_Seq As String, ByVal strDocumentPlanItem_Index As String, ByVal strDocumentPlan_Index As String, ByVal strDocumentPlan_No As String, ByVal ref1 As String, ByVal ref2 As String, ByVal str6 As String, ByVal str7 As String, ByVal Total_Weight As Double, ByVal Unit_Weight As Double, ByVal strItem10 As String, ByVal isMfg_Date As String, ByVal isExp_Date As String) As Boolean
            ' The array must list all 29 values in signature order. If two same-typed neighbours
            ' such as Qty and Total_Qty were swapped, the code would still compile but each value
            ' would be sent under the other's element name.
            Dim results() As Object = Me.Invoke("Insert_Order", New Object() {objsession, Location_Index, ERP_Location, Order_Date, Order_Time, Exp_Date, Mfg_Date, Customer_Index, Sku_Index, ItemStatus_Index, Package_Index, plot, DocumentType_Index, Qty, Total_Qty, Pallet_No, Pallet_Seq, strDocumentPlanItem_Index, strDocumentPlan_Index, strDocumentPlan_No, ref1, ref2, str6, str7, Total_Weight, Unit_Weight, strItem10, isMfg_Date, isExp_Date})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of Insert_Order. Its array must stay identical to the blocking form's,
        ''' with the callback and asyncState following it.
        ''' </summary>
        Public Function BeginInsert_Order(ByVal objsession As Session, ByVal Location_Index As String, ByVal ERP_Location As String, ByVal Order_Date As String, ByVal Order_Time As String, ByVal Exp_Date As Date, ByVal Mfg_Date As Date, ByVal Customer_Index As String, ByVal Sku_Index As String, ByVal ItemStatus_Index As String, ByVal Package_Index As String, ByVal plot As String, ByVal DocumentType_Index As String, ByVal Qty As Double, ByVal Total_Qty As Double, ByVal Pallet_No As String, ByVal Pallet_Seq As String, ByVal strDocumentPlanItem_Index As String, ByVal strDocumentPlan_Index As String, ByVal strDocumentPlan_No As String, ByVal ref1 As String, ByVal ref2 As String, ByVal str6 As String, ByVal str7 As String, ByVal Total_Weight As Double, ByVal Unit_Weight As Double, ByVal strItem10 As String, ByVal isMfg_Date As String, ByVal isExp_Date As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Insert_Order", New Object() {objsession, Location_Index, ERP_Location, Order_Date, Order_Time, Exp_Date, Mfg_Date, Customer_Index, Sku_Index, ItemStatus_Index, Package_Index, plot, DocumentType_Index, Qty, Total_Qty, Pallet_No, Pallet_Seq, strDocumentPlanItem_Index, strDocumentPlan_Index, strDocumentPlan_No, ref1, ref2, str6, str7, Total_Weight, Unit_Weight, strItem10, isMfg_Date, isExp_Date}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean result of the insert started by BeginInsert_Order. Faults are
        ''' rethrown here.
        ''' </summary>
        Public Function EndInsert_Order(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Looks up data by pstrOrder_Index and pstrSystem_Pallet_No, both sent as strings, and
        ''' returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderData(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSystem_Pallet_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetOrderData", New Object() {objsession, pstrOrder_Index, pstrSystem_Pallet_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetOrderData, using the same three-element argument order.
        ''' </summary>
        Public Function BeginGetOrderData(ByVal objsession As Session, ByVal pstrOrder_Index As String, ByVal pstrSystem_Pallet_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOrderData", New Object() {objsession, pstrOrder_Index, pstrSystem_Pallet_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes GetOrderData and casts slot 0 to DataSet.
        ''' </summary>
        Public Function EndGetOrderData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Note the argument order: sku_index comes before PurChaseOrder_Index, and callers must
        ''' follow it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPurchaseOrderItems", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPurchaseOrderItems(ByVal objsession As Session, ByVal sku_index As String, ByVal PurChaseOrder_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPurchaseOrderItems", New Object() {objsession, sku_index, PurChaseOrder_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetPurchaseOrderItems, keeping sku_index ahead of
        ''' PurChaseOrder_Index.
        ''' </summary>
        Public Function BeginGetPurchaseOrderItems(ByVal objsession As Session, ByVal sku_index As String, ByVal PurChaseOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPurchaseOrderItems", New Object() {objsession, sku_index, PurChaseOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndGetPurchaseOrderItems(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends pSerial then pSku_index and returns a DataSet. Any check result has to be read
        ''' from its tables.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSerialNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSerialNo(ByVal objsession As Session, ByVal pSerial As String, ByVal pSku_index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckSerialNo", New Object() {objsession, pSerial, pSku_index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of CheckSerialNo. EndCheckSerialNo collects the DataSet.
        ''' </summary>
        Public Function BeginCheckSerialNo(ByVal objsession As Session, ByVal pSerial As String, ByVal pSku_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckSerialNo", New Object() {objsession, pSerial, pSku_index}, callback, asyncState)
        End Function
        
        Public Function EndCheckSerialNo(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a String built from slot 0 for the given pstrOrderItem_Index. A Nothing slot
        ''' yields Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenSystem_Pallet_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenSystem_Pallet_No(ByVal objsession As Session, ByVal pstrOrderItem_Index As String) As String
            Dim results() As Object = Me.Invoke("GenSystem_Pallet_No", New Object() {objsession, pstrOrderItem_Index})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GenSystem_Pallet_No, with the same two-element argument array.
        ''' </summary>
        Public Function BeginGenSystem_Pallet_No(ByVal objsession As Session, ByVal pstrOrderItem_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenSystem_Pallet_No", New Object() {objsession, pstrOrderItem_Index}, callback, asyncState)
        End Function
        
        Public Function EndGenSystem_Pallet_No(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes one serial-number string and returns a DataSet. The operation name keeps its
        ''' triple-s spelling, and Invoke must use it exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAsssetData_BySerial_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAsssetData_BySerial_No(ByVal objsession As Session, ByVal pstrSerial_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAsssetData_BySerial_No", New Object() {objsession, pstrSerial_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAsssetData_BySerial_No(ByVal objsession As Session, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAsssetData_BySerial_No", New Object() {objsession, pstrSerial_No}, callback, asyncState)
        End Function
        
        Public Function EndGetAsssetData_BySerial_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a header of eight values after the session, with pDateOrderDate as the only Date.
        ''' It returns a String array rather than a single value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertOrderHeader_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrderHeader_Sharp(ByVal objsession As Session, ByVal pstrDocType As String, ByVal pstrSupplier_Index As String, ByVal pstrOrder_No As String, ByVal pstrCustomer_Index As String, ByVal pDateOrderDate As Date, ByVal pstrRef_No1 As String, ByVal pstrPO_No As String, ByVal pstrComment As String) As String()
            Dim results() As Object = Me.Invoke("InsertOrderHeader_Sharp", New Object() {objsession, pstrDocType, pstrSupplier_Index, pstrOrder_No, pstrCustomer_Index, pDateOrderDate, pstrRef_No1, pstrPO_No, pstrComment})
            ' Slot 0 is cast to String(). The caller receives the array deserialized from the
            ' response, so its length depends entirely on what the service sends.
            Return CType(results(0),String())
        End Function
        
    End Class
    
End Namespace
