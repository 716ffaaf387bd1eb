' Wraps calls to a remote SOAP web service so that callers can invoke its operations like local
' methods. Each operation has a synchronous function that blocks until the reply arrives. Most
' operations also have a Begin/End pair that runs the same request without blocking. Every request
' carries the caller's session object as its first argument, followed by the operation's own
' values, in declaration order. The reply's first element is cast to the declared return type. The
' only state the methods share is the proxy instance they run on, so endpoint, timeout and
' credential settings on that instance apply to every call.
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
        ''' Document/literal with Wrapped style means the request body is one element named after
        ''' the operation. Inside it, each argument is a child element named after its parameter.
        ''' Renaming a parameter therefore changes the XML the service receives, even though the VB
        ''' code still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SearchDatafromTagPack_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SearchDatafromTagPack_No(ByVal objsession As Session, ByVal TagNo As String) As System.Data.DataSet
            ' Invoke looks up this method by the name in the string, reads its SOAP attribute,
            ' serializes the array in parameter order, and blocks until the reply arrives. The
            ' string, the array order and the parameter list must stay in step. A SOAP fault
            ' surfaces as a SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("SearchDatafromTagPack_No", New Object() {objsession, TagNo})
            ' Element 0 of the results array holds the operation's return value. No ByRef
            ' parameters are declared, so nothing follows it. A missing or nil DataSet in the
            ' reply comes back as Nothing, so callers should check before reading tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Passes the synchronous method's name, not its own, because BeginInvoke reads the
        ''' serialization metadata from the attributed method of that name. Returns at once;
        ''' callback, if given, runs when the reply arrives, and asyncState is handed back through
        ''' the IAsyncResult.
        ''' </summary>
        Public Function BeginSearchDatafromTagPack_No(ByVal objsession As Session, ByVal TagNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchDatafromTagPack_No", New Object() {objsession, TagNo}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Must receive the IAsyncResult returned by the matching Begin call on this proxy. It
        ''' blocks if the reply has not yet arrived.
        ''' </summary>
        Public Function EndSearchDatafromTagPack_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke rethrows any fault or transport exception raised during the asynchronous
            ' request, so errors appear here rather than in BeginSearchDatafromTagPack_No.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the synchronous form, so both paths give callers an identical
            ' DataSet, or Nothing.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Filter travels as a plain string element. Whatever text the caller builds is passed
        ''' through unchanged, and an empty string still produces an empty Filter element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocationStrAnd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetLocationStrAnd(ByVal objsession As Session, ByVal Filter As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetLocationStrAnd", New Object() {objsession, Filter})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetLocationStrAnd(ByVal objsession As Session, ByVal Filter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLocationStrAnd", New Object() {objsession, Filter}, callback, asyncState)
        End Function

        Public Function EndGetLocationStrAnd(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' WeightAdd is a Double and is written in XML number form regardless of the client's
        ''' culture. For example, 12.5 is sent as 12.5, never 12,5. Location_AliasNew follows it as
        ''' a second child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWeightNewLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CheckWeightNewLocation(ByVal objsession As Session, ByVal WeightAdd As Double, ByVal Location_AliasNew As String) As System.Data.DataSet
            ' The array order, session then WeightAdd then Location_AliasNew, must match the
            ' parameter order above. Swapping them would misplace values, because the serializer
            ' pairs them by position.
            Dim results() As Object = Me.Invoke("CheckWeightNewLocation", New Object() {objsession, WeightAdd, Location_AliasNew})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginCheckWeightNewLocation(ByVal objsession As Session, ByVal WeightAdd As Double, ByVal Location_AliasNew As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWeightNewLocation", New Object() {objsession, WeightAdd, Location_AliasNew}, callback, asyncState)
        End Function

        Public Function EndCheckWeightNewLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Sends Tag_No, with its underscore, as the element name. The similar operation above
        ''' sends TagNo, so the two element names are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetdataTagNoItemLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetdataTagNoItemLocation(ByVal objsession As Session, ByVal Tag_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetdataTagNoItemLocation", New Object() {objsession, Tag_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetdataTagNoItemLocation(ByVal objsession As Session, ByVal Tag_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetdataTagNoItemLocation", New Object() {objsession, Tag_No}, callback, asyncState)
        End Function

        Public Function EndGetdataTagNoItemLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The third parameter's element is named Location_Ailas exactly as spelled. The service
        ''' matches that element name, so the spelling must be kept as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/saveRelocate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function saveRelocate(ByVal objsession As Session, ByVal Tag_No As String, ByVal Location_Ailas As String) As System.Data.DataSet
            ' Three values are sent: the session, then the tag number, then the location alias.
            ' The reply is a DataSet rather than a status flag, so success must be read from its
            ' contents.
            Dim results() As Object = Me.Invoke("saveRelocate", New Object() {objsession, Tag_No, Location_Ailas})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginsaveRelocate(ByVal objsession As Session, ByVal Tag_No As String, ByVal Location_Ailas As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("saveRelocate", New Object() {objsession, Tag_No, Location_Ailas}, callback, asyncState)
        End Function

        Public Function EndsaveRelocate(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Returns a single string instead of a DataSet. An absent or nil value in the reply
        ''' reaches the caller as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetWithdraw_Index_By_SO_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetWithdraw_Index_By_SO_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As String
            Dim results() As Object = Me.Invoke("GetWithdraw_Index_By_SO_Sharp", New Object() {objsession, pstrSalesOrder_No})
            ' CType from Object to String needs no parsing, because the serializer already
            ' produced a String. Nothing stays Nothing.
            Return CType(results(0), String)
        End Function

        Public Function BeginGetWithdraw_Index_By_SO_Sharp(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWithdraw_Index_By_SO_Sharp", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function

        Public Function EndGetWithdraw_Index_By_SO_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Takes only the session. The request body therefore holds a single child element, and
        ''' each call fetches a fresh DataSet from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomerList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCustomerList(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomerList", New Object() {objsession})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetCustomerList(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCustomerList", New Object() {objsession}, callback, asyncState)
        End Function

        Public Function EndGetCustomerList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Shaped the same as GetCustomerList but names a different remote operation. The two are
        ''' separate requests, and one cannot stand in for the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getAllCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function getAllCustomer(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getAllCustomer", New Object() {objsession})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BegingetAllCustomer(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getAllCustomer", New Object() {objsession}, callback, asyncState)
        End Function

        Public Function EndgetAllCustomer(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Boolean reply. With Option Strict Off, CType of Nothing to Boolean yields False, so an
        ''' empty result cannot be told apart from a real False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckGUIDBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CheckGUIDBarcode(ByVal objsession As Session, ByVal strGUID As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckGUIDBarcode", New Object() {objsession, strGUID})
            ' The value already arrives as a Boolean from the serializer, so this cast only
            ' unboxes it.
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginCheckGUIDBarcode(ByVal objsession As Session, ByVal strGUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckGUIDBarcode", New Object() {objsession, strGUID}, callback, asyncState)
        End Function

        Public Function EndCheckGUIDBarcode(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Mirrors CheckGUIDBarcode in signature and reply type. A caller that checks and then
        ''' inserts makes two separate round trips, with nothing shown here tying them together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertGUIDBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertGUIDBarcode(ByVal objsession As Session, ByVal strGUID As String) As Boolean
            Dim results() As Object = Me.Invoke("InsertGUIDBarcode", New Object() {objsession, strGUID})
            ' Same unboxing as CheckGUIDBarcode. The Boolean returned is whatever the service
            ' reports for the insert.
            Return CType(results(0), Boolean)
        End Function

        Public Function BeginInsertGUIDBarcode(ByVal objsession As Session, ByVal strGUID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertGUIDBarcode", New Object() {objsession, strGUID}, callback, asyncState)
        End Function

        Public Function EndInsertGUIDBarcode(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Session-only request that returns a DataSet, like the customer list calls above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDefaultCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDefaultCustomer(ByVal objsession As Session) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDefaultCustomer", New Object() {objsession})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetDefaultCustomer(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDefaultCustomer", New Object() {objsession}, callback, asyncState)
        End Function

        Public Function EndGetDefaultCustomer(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' pintProcess_ID is sent as an integer element; for example, 3 becomes the text 3. pstrAnd
        ''' is sent as an unaltered string after it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentTypeList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDocumentTypeList(ByVal objsession As Session, ByVal pintProcess_ID As Integer, ByVal pstrAnd As String) As System.Data.DataSet
            ' Order is session, process ID, then pstrAnd. An Integer placed where a String is
            ' expected would serialize with the wrong schema type.
            Dim results() As Object = Me.Invoke("GetDocumentTypeList", New Object() {objsession, pintProcess_ID, pstrAnd})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetDocumentTypeList(ByVal objsession As Session, ByVal pintProcess_ID As Integer, ByVal pstrAnd As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDocumentTypeList", New Object() {objsession, pintProcess_ID, pstrAnd}, callback, asyncState)
        End Function

        Public Function EndGetDocumentTypeList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Month and year travel as two separate integers, followed by the Boolean pboolIsFillter,
        ''' whose element name keeps that spelling. For example, month 3 is sent as 3, and True is
        ''' sent as true.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPurchaseOrderList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetPurchaseOrderList(ByVal objsession As Session, ByVal pintPO_Date_Month As Integer, ByVal pintPO_Date_Year As Integer, ByVal pboolIsFillter As Boolean) As System.Data.DataSet
            ' The four-element array matches the four parameters one for one, in declaration
            ' order.
            Dim results() As Object = Me.Invoke("GetPurchaseOrderList", New Object() {objsession, pintPO_Date_Month, pintPO_Date_Year, pboolIsFillter})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetPurchaseOrderList(ByVal objsession As Session, ByVal pintPO_Date_Month As Integer, ByVal pintPO_Date_Year As Integer, ByVal pboolIsFillter As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPurchaseOrderList", New Object() {objsession, pintPO_Date_Month, pintPO_Date_Year, pboolIsFillter}, callback, asyncState)
        End Function

        Public Function EndGetPurchaseOrderList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' pPurchaseOrder_Index is sent as a string. Any index value must be converted to text by
        ''' the caller before the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSupplierList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSupplierList(ByVal objsession As Session, ByVal pPurchaseOrder_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSupplierList", New Object() {objsession, pPurchaseOrder_Index})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetSupplierList(ByVal objsession As Session, ByVal pPurchaseOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSupplierList", New Object() {objsession, pPurchaseOrder_Index}, callback, asyncState)
        End Function

        Public Function EndGetSupplierList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' One string argument after the session. The reply DataSet comes back exactly as the
        ''' service builds it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSkuPackage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSkuPackage(ByVal objsession As Session, ByVal SkuIndex As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSkuPackage", New Object() {objsession, SkuIndex})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGetSkuPackage(ByVal objsession As Session, ByVal SkuIndex As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSkuPackage", New Object() {objsession, SkuIndex}, callback, asyncState)
        End Function

        Public Function EndGetSkuPackage(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The element name Bacode1 is kept exactly as spelled, because it is what the service's
        ''' schema pairs with.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Check_Bacode1_of_Sku", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Check_Bacode1_of_Sku(ByVal objsession As Session, ByVal Bacode1 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Check_Bacode1_of_Sku", New Object() {objsession, Bacode1})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginCheck_Bacode1_of_Sku(ByVal objsession As Session, ByVal Bacode1 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Check_Bacode1_of_Sku", New Object() {objsession, Bacode1}, callback, asyncState)
        End Function

        Public Function EndCheck_Bacode1_of_Sku(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Barcode first, then the order index, after the session. Reversing the two arguments
        ''' would still compile, since both are strings, but would send the wrong values under each
        ''' element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Check_Barcode_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Check_Barcode_Sharp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrPoIndex As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Check_Barcode_Sharp", New Object() {objsession, pstrBarcode, pstrPoIndex})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginCheck_Barcode_Sharp(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal pstrPoIndex As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Check_Barcode_Sharp", New Object() {objsession, pstrBarcode, pstrPoIndex}, callback, asyncState)
        End Function

        Public Function EndCheck_Barcode_Sharp(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Eight values follow the session. DateOrder is serialized as an XML dateTime, and
        ''' enuType_Save is written as the enum member's name, not its number. The reply is a string
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveOrderHeader", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveOrderHeader(ByVal objsession As Session, ByVal order_index As String, ByVal order_no As String, ByVal DocumentType_Index As String, ByVal DateOrder As Date, ByVal Supplier_Index As String, ByVal RefNo1 As String, ByVal Po_No As String, ByVal enuType_Save As enuOperation_Type) As String()
            ' All nine values must stay in the same order as the parameters, because Invoke
            ' matches array slots to parameters by position, not by name.
            Dim results() As Object = Me.Invoke("SaveOrderHeader", New Object() {objsession, order_index, order_no, DocumentType_Index, DateOrder, Supplier_Index, RefNo1, Po_No, enuType_Save})
            ' The serializer already produced a String(), so this cast only changes the static
            ' type. A nil array reaches callers as Nothing.
            Return CType(results(0), String())
        End Function

        Public Function BeginSaveOrderHeader(ByVal objsession As Session, ByVal order_index As String, ByVal order_no As String, ByVal DocumentType_Index As String, ByVal DateOrder As Date, ByVal Supplier_Index As String, ByVal RefNo1 As String, ByVal Po_No As String, ByVal enuType_Save As enuOperation_Type, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveOrderHeader", New Object() {objsession, order_index, order_no, DocumentType_Index, DateOrder, Supplier_Index, RefNo1, Po_No, enuType_Save}, callback, asyncState)
        End Function

        Public Function EndSaveOrderHeader(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String())
        End Function

        ''' <summary>
        ''' Seq is a String here, while SaveOrderItemMain declares it as Integer. A value like 7 is
        ''' sent as the text 7 in both cases, but under different schema types, so the two cannot
        ''' share arguments without conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveOrderItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveOrderItem(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal Size As String, ByVal PackNo As String, ByVal Seq As String) As String
            ' Thirteen slots, from the session through Seq, in declaration order. Adding or
            ' removing a parameter means updating this array and the Begin variant's array
            ' together.
            Dim results() As Object = Me.Invoke("SaveOrderItem", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, Size, PackNo, Seq})
            Return CType(results(0), String)
        End Function

        Public Function BeginSaveOrderItem(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal Size As String, ByVal PackNo As String, ByVal Seq As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveOrderItem", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, Size, PackNo, Seq}, callback, asyncState)
        End Function

        Public Function EndSaveOrderItem(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Like SaveOrderItem, but it takes ItemStatus_Index in place of Size and PackNo, and an
        ''' Integer Seq. The order of the remaining shared values is unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveOrderItemMain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SaveOrderItemMain(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String, ByVal Seq As Integer) As String
            ' Twelve values are sent. Qty stays a Double and Seq an Integer, so the XML carries
            ' numeric text such as 2.5 and 7.
            Dim results() As Object = Me.Invoke("SaveOrderItemMain", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, ItemStatus_Index, Seq})
            Return CType(results(0), String)
        End Function

        Public Function BeginSaveOrderItemMain(ByVal objsession As Session, ByVal order_index As String, ByVal order_No As String, ByVal DocumentType_Index As String, ByVal Customer_Index As String, ByVal DateOrder As Date, ByVal Sku_Index As String, ByVal Qty As Double, ByVal package_index As String, ByVal Plot As String, ByVal ItemStatus_Index As String, ByVal Seq As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveOrderItemMain", New Object() {objsession, order_index, order_No, DocumentType_Index, Customer_Index, DateOrder, Sku_Index, Qty, package_index, Plot, ItemStatus_Index, Seq}, callback, asyncState)
        End Function

        Public Function EndSaveOrderItemMain(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Session-only request that returns a DataSet, in the same shape as the other list
        ''' lookups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStatusItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetStatusItem(ByVal objsession As Session) As System.Data.DataSet
            ' Blocks the calling thread until the service replies or the proxy's timeout expires.
            Dim results() As Object = Me.Invoke("GetStatusItem", New Object() {objsession})
            ' A nil DataSet in the reply reaches the caller as Nothing, so callers should check
            ' before reading tables.
            Return CType(results(0), System.Data.DataSet)
        End Function
    End Class
End Namespace
