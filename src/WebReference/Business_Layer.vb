' Client proxy that calls a SOAP web service over HTTP, exposing each remote operation as a
' synchronous method and, for most of them, a Begin/End pair for asynchronous calls. The
' constructor reads the endpoint address from a text file beside the executing assembly and stores
' it in Url, which later calls use unless a caller changes Url. For that reason the file has to be
' in place before an instance is created. Each method packs its arguments, Session first, into an
' object array in declared order and hands it to the SoapHttpClientProtocol base, which serializes
' the request, posts it and deserializes the reply. Element 0 of the returned array is the
' operation's return value, converted to DataSet, String or Boolean.
Option Strict Off
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Namespace WebReference

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Web.Services.WebServiceBindingAttribute(Name:="Business_LayerSoap", [Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class Business_Layer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Builds the proxy with its endpoint taken from ConfigWebService.txt in the executing
        ''' assembly's directory. The file is read once, here, so editing it later affects only
        ''' instances created afterwards.
        ''' </summary>
        Public Sub New()

            ' Stays empty when the file is absent or holds only blank lines, and that empty string
            ' is what ends up in Url.
            Dim ConfigWebService As String = ""

            ' CodeBase is a file URI rather than a plain path, so after its directory part is
            ' taken, the file: prefix is removed: first the form followed by a backslash, then any
            ' bare remainder. For example, a directory string of file:\C:\App becomes C:\App. The
            ' order matters, because removing bare file: first would leave \C:\App with a stray
            ' leading backslash.
            Dim curdir As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).Replace("file:\", "").Replace("file:", "")


            ' The forward slash joins curdir and the file name. With no file present, nothing is
            ' read and the constructor goes straight to assigning the empty string to Url.
            If System.IO.File.Exists(curdir & "/ConfigWebService.txt") = True Then
                ' Using disposes the reader even if ReadLine throws, so the file handle is
                ' released on error. An exception from opening or reading still propagates out of
                ' the constructor.
                Using objReader As New System.IO.StreamReader(curdir & "/ConfigWebService.txt")
                    ' Scans lines until the first one that is non-empty after trimming. If the
                    ' stream ends first, the variable holds the last trimmed line, which is empty,
                    ' or keeps its initial empty value for a zero-length file.
                    Do While Not objReader.EndOfStream
                        ' Trim strips surrounding spaces and tabs, so a whitespace-only line
                        ' counts as empty. For lines "", "   ", "  svc  ", "other", the loop stops
                        ' with svc and never reads other.
                        ConfigWebService = objReader.ReadLine().Trim()
                        ' Only the first non-blank line is used; anything after it in the file,
                        ' such as a second address, is ignored.
                        If ((Not (String.IsNullOrEmpty(ConfigWebService))) = True) Then
                            ' Leaving here keeps the chosen line; continuing would overwrite it
                            ' with the next line read.
                            Exit Do
                        End If
                    Loop
                    objReader.Close()
                End Using
            End If

            ' Every Invoke and BeginInvoke below posts to this address. With an empty value, those
            ' calls throw when they try to build the request rather than failing here.
            Me.Url = ConfigWebService

        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSalesOrder_Detail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetSalesOrder_Detail(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            ' Invoke looks up this method's SOAP attributes by this name on the class, so the
            ' string must match the declaring method's name exactly. With Bare style, each array
            ' element becomes its own element in the SOAP body, so the array order must follow the
            ' parameter list.
            Dim results() As Object = Me.Invoke("GetSalesOrder_Detail", New Object() {objsession, pstrSalesOrder_No})
            ' results holds the return value at index 0, followed by any ByRef values; there are
            ' none here. A SOAP fault from the server surfaces as a SoapException from Invoke
            ' before this line runs, and a missing data set becomes Nothing.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetSalesOrder_Detail(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke starts the same request and returns at once. callback runs when the
            ' reply arrives, and asyncState is handed back through the IAsyncResult for the
            ' caller's own use.
            Return Me.BeginInvoke("GetSalesOrder_Detail", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetSalesOrder_Detail(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke blocks until the call started by BeginGetSalesOrder_Detail completes and
            ' rethrows any error it hit. It needs the IAsyncResult that Begin returned, one End
            ' call per Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as the synchronous form, so both paths give callers an identical
            ' DataSet or Nothing.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSalesOrder_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetSalesOrder_No(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            ' Takes the same Session and order string as GetSalesOrder_Detail. Only the operation
            ' name, and with it the SOAP action header, differs, and that is what tells the server
            ' which lookup to run.
            Dim results() As Object = Me.Invoke("GetSalesOrder_No", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetSalesOrder_No(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes the name GetSalesOrder_No so BeginInvoke reuses the synchronous method's
            ' attribute settings. Renaming that method without also changing this string breaks
            ' the asynchronous path.
            Return Me.BeginInvoke("GetSalesOrder_No", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetSalesOrder_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns Nothing when the reply carries no data set, so callers need to test for
            ' Nothing before reading Tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckStatusSalesOrder_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function CheckStatusSalesOrder_No(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            ' Same request shape as the order lookups above: the Session followed by the order
            ' string, each serialized as a separate body element.
            Dim results() As Object = Me.Invoke("CheckStatusSalesOrder_No", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginCheckStatusSalesOrder_No(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckStatusSalesOrder_No", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndCheckStatusSalesOrder_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckStatusSalesOrder_No_2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function CheckStatusSalesOrder_No_2(ByVal objsession As Session, ByVal pstrSalesOrder_No As String) As System.Data.DataSet
            ' A distinct operation from CheckStatusSalesOrder_No despite the identical signature.
            ' The server tells them apart only by operation name, so swapping the two name strings
            ' would silently call the other operation.
            Dim results() As Object = Me.Invoke("CheckStatusSalesOrder_No_2", New Object() {objsession, pstrSalesOrder_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginCheckStatusSalesOrder_No_2(ByVal objsession As Session, ByVal pstrSalesOrder_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string ends in _2, matching the synchronous method. A mismatch would bind
            ' this call to CheckStatusSalesOrder_No's settings instead.
            Return Me.BeginInvoke("CheckStatusSalesOrder_No_2", New Object() {objsession, pstrSalesOrder_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndCheckStatusSalesOrder_No_2(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDriverName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetDriverName(ByVal objsession As Session, ByVal pstrVehicle_No As String) As System.Data.DataSet
            ' Keyed by a vehicle number string rather than an order number. The value is sent as
            ' given, with no trimming or validation on this side.
            Dim results() As Object = Me.Invoke("GetDriverName", New Object() {objsession, pstrVehicle_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetDriverName(ByVal objsession As Session, ByVal pstrVehicle_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDriverName", New Object() {objsession, pstrVehicle_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetDriverName(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVehicle_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetVehicle_No(ByVal objsession As Session, ByVal pstrVehicle_No As String) As System.Data.DataSet
            ' Takes the same kind of vehicle string as GetDriverName, so one value can feed both
            ' calls.
            Dim results() As Object = Me.Invoke("GetVehicle_No", New Object() {objsession, pstrVehicle_No})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetVehicle_No(ByVal objsession As Session, ByVal pstrVehicle_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetVehicle_No", New Object() {objsession, pstrVehicle_No}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetVehicle_No(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPO_Customer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetPO_Customer(ByVal objsession As Session, ByVal pstrPO_Index As String) As String
            ' Unlike the lookups above, this operation replies with a plain string. The index is
            ' itself a string and is passed through unchanged.
            Dim results() As Object = Me.Invoke("GetPO_Customer", New Object() {objsession, pstrPO_Index})
            ' CType leaves Nothing as Nothing, so a missing value reaches callers as Nothing
            ' rather than an empty string.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Function BeginGetPO_Customer(ByVal objsession As Session, ByVal pstrPO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPO_Customer", New Object() {objsession, pstrPO_Index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetPO_Customer(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke returns the same array layout as Invoke, so the string again sits at index
            ' 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPO_DocType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetPO_DocType(ByVal objsession As Session) As System.Data.DataSet
            ' Only the Session is sent, so the array holds a single element and the body carries
            ' just that one element.
            Dim results() As Object = Me.Invoke("GetPO_DocType", New Object() {objsession})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetPO_DocType(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' With no operation argument besides the Session, the Begin form takes the Session
            ' plus the callback and state that BeginInvoke needs.
            Return Me.BeginInvoke("GetPO_DocType", New Object() {objsession}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetPO_DocType(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPO_NO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetPO_NO(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String) As System.Data.DataSet
            ' Sends three elements in the order Session, number, document type index. Both
            ' trailing values are strings, so swapping them compiles but sends each value under
            ' the other's element.
            Dim results() As Object = Me.Invoke("GetPO_NO", New Object() {objsession, pstrPO_NO, pstrDocType_index})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetPO_NO(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPO_NO", New Object() {objsession, pstrPO_NO, pstrDocType_index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetPO_NO(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPO_By_PO_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetPO_By_PO_LP(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String) As System.Data.DataSet
            ' Takes the same three arguments as GetPO_NO but names a different operation, so the
            ' server handles the two as separate operations.
            Dim results() As Object = Me.Invoke("GetPO_By_PO_LP", New Object() {objsession, pstrPO_NO, pstrDocType_index})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetPO_By_PO_LP(ByVal objsession As Session, ByVal pstrPO_NO As String, ByVal pstrDocType_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPO_By_PO_LP", New Object() {objsession, pstrPO_NO, pstrDocType_index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetPO_By_PO_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentTypeOrderRefPO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetDocumentTypeOrderRefPO(ByVal objsession As Session, ByVal pstrPO_Index As String) As String
            ' Returns a single string for the given PO index. A server-side failure arrives as a
            ' SoapException rather than as a special string value.
            Dim results() As Object = Me.Invoke("GetDocumentTypeOrderRefPO", New Object() {objsession, pstrPO_Index})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Function BeginGetDocumentTypeOrderRefPO(ByVal objsession As Session, ByVal pstrPO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDocumentTypeOrderRefPO", New Object() {objsession, pstrPO_Index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetDocumentTypeOrderRefPO(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getItemStatusReceipt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function getItemStatusReceipt(ByVal objsession As Session) As System.Data.DataSet
            ' The request carries no filter value, only the Session.
            Dim results() As Object = Me.Invoke("getItemStatusReceipt", New Object() {objsession})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BegingetItemStatusReceipt(ByVal objsession As Session, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getItemStatusReceipt", New Object() {objsession}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndgetItemStatusReceipt(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getItemStatusReceipt_DocumentType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function getItemStatusReceipt_DocumentType(ByVal objsession As Session, ByVal pstrDocumenttype_index As String) As System.Data.DataSet
            ' Narrows the request with a document type index string, the same kind of value
            ' getDefaultItemStatusByDocumentType_Index takes.
            Dim results() As Object = Me.Invoke("getItemStatusReceipt_DocumentType", New Object() {objsession, pstrDocumenttype_index})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BegingetItemStatusReceipt_DocumentType(ByVal objsession As Session, ByVal pstrDocumenttype_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getItemStatusReceipt_DocumentType", New Object() {objsession, pstrDocumenttype_index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndgetItemStatusReceipt_DocumentType(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getDefaultItemStatusByDocumentType_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function getDefaultItemStatusByDocumentType_Index(ByVal objsession As Session, ByVal pstrDocumenttype_index As String) As String
            ' Replies with one string instead of a data set, for the same document type index used
            ' by getItemStatusReceipt_DocumentType.
            Dim results() As Object = Me.Invoke("getDefaultItemStatusByDocumentType_Index", New Object() {objsession, pstrDocumenttype_index})
            ' A missing reply converts to Nothing here, not to an empty string.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Function BegingetDefaultItemStatusByDocumentType_Index(ByVal objsession As Session, ByVal pstrDocumenttype_index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getDefaultItemStatusByDocumentType_Index", New Object() {objsession, pstrDocumenttype_index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndgetDefaultItemStatusByDocumentType_Index(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDefaultDocumentTypeRef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetDefaultDocumentTypeRef(ByVal objsession As Session, ByVal pstrPO_Index As String) As System.Data.DataSet
            ' Keyed by a PO index string like GetPO_Customer and GetDocumentTypeOrderRefPO, but
            ' this operation replies with a data set.
            Dim results() As Object = Me.Invoke("GetDefaultDocumentTypeRef", New Object() {objsession, pstrPO_Index})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetDefaultDocumentTypeRef(ByVal objsession As Session, ByVal pstrPO_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDefaultDocumentTypeRef", New Object() {objsession, pstrPO_Index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetDefaultDocumentTypeRef(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLoadingSku", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetLoadingSku(ByVal objsession As Session, ByVal pstrLocation As String, ByVal pstrBarcode As String) As System.Data.DataSet
            ' Sends a location string and then a barcode string after the Session, in that order,
            ' as separate body elements.
            Dim results() As Object = Me.Invoke("GetLoadingSku", New Object() {objsession, pstrLocation, pstrBarcode})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Function BeginGetLoadingSku(ByVal objsession As Session, ByVal pstrLocation As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLoadingSku", New Object() {objsession, pstrLocation, pstrBarcode}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetLoadingSku(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSku_For_Adjust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetSku_For_Adjust(ByVal objsession As Session, ByVal pstrBarcode As String) As String
            ' The barcode is the only argument after the Session, and the reply is a single
            ' string.
            Dim results() As Object = Me.Invoke("GetSku_For_Adjust", New Object() {objsession, pstrBarcode})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Function BeginGetSku_For_Adjust(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSku_For_Adjust", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetSku_For_Adjust(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSkuBarcode1_For_Adjust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function GetSkuBarcode1_For_Adjust(ByVal objsession As Session, ByVal pstrBarcode As String) As String
            ' Same argument and return shape as GetSku_For_Adjust, differing only in operation
            ' name.
            Dim results() As Object = Me.Invoke("GetSkuBarcode1_For_Adjust", New Object() {objsession, pstrBarcode})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Function BeginGetSkuBarcode1_For_Adjust(ByVal objsession As Session, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSkuBarcode1_For_Adjust", New Object() {objsession, pstrBarcode}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndGetSkuBarcode1_For_Adjust(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Adjust_Quantity_No_Adjust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function Update_Adjust_Quantity_No_Adjust(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String) As Boolean
            ' Sends five elements in declared order. Count_1st_Total_Qty is a Double serialized as
            ' an XML double, so a value such as 12.5 travels as 12.5, with no rounding or range
            ' check on this side.
            Dim results() As Object = Me.Invoke("Update_Adjust_Quantity_No_Adjust", New Object() {objsession, AdjustItemLocation_Index, adjust_index, Count_1st_Total_Qty, pNoItemLocation_Index})
            ' CType turns Nothing into False under VB conversion rules, so an absent result and a
            ' genuine false reply look the same to callers.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        Public Function BeginUpdate_Adjust_Quantity_No_Adjust(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Update_Adjust_Quantity_No_Adjust", New Object() {objsession, AdjustItemLocation_Index, adjust_index, Count_1st_Total_Qty, pNoItemLocation_Index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndUpdate_Adjust_Quantity_No_Adjust(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The Boolean comes back from EndInvoke at index 0, converted the same way as in the
            ' synchronous form.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_Adjust_Quantity", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function Update_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String) As Boolean
            ' Identical parameters to Update_Adjust_Quantity_No_Adjust; only the operation name
            ' decides which server update runs, so the two calls cannot be told apart by their
            ' arguments.
            Dim results() As Object = Me.Invoke("Update_Adjust_Quantity", New Object() {objsession, AdjustItemLocation_Index, adjust_index, Count_1st_Total_Qty, pNoItemLocation_Index})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        Public Function BeginUpdate_Adjust_Quantity(ByVal objsession As Session, ByVal AdjustItemLocation_Index As String, ByVal adjust_index As String, ByVal Count_1st_Total_Qty As Double, ByVal pNoItemLocation_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Update_Adjust_Quantity", New Object() {objsession, AdjustItemLocation_Index, adjust_index, Count_1st_Total_Qty, pNoItemLocation_Index}, callback, asyncState)
        End Function

        '''<remarks/>
        Public Function EndUpdate_Adjust_Quantity(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/confirm_Adjust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function confirm_Adjust(ByVal objsession As Session, ByVal adjust_index As String) As Boolean
            ' Sends the Session and the adjust index only. The Boolean reply is converted as in
            ' the update operations, so Nothing again reads as False.
            Dim results() As Object = Me.Invoke("confirm_Adjust", New Object() {objsession, adjust_index})
            Return CType(results(0), Boolean)
        End Function

    End Class

End Namespace
