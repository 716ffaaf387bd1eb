' Client-side proxy operations that call a SOAP web service for withdraw, cross-dock order,
' putaway lookup and withdraw-checking work. Each operation is exposed three ways on top of
' SoapHttpClientProtocol. The synchronous method packs its arguments into an object array in
' parameter order, passes them to Invoke under the operation's name, and converts the first
' element of the reply to the declared return type. Each Begin method starts the same request
' without blocking, and the matching End method must later receive that IAsyncResult to collect
' the reply. The methods keep no state of their own; the endpoint and connection settings come
' from the base class.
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
        ''' The attribute supplies the SOAP action and the request and response namespaces. With
        ''' Literal use and Wrapped style, the five arguments travel as child elements of one
        ''' wrapper element named after the operation. Invoke finds this metadata by the method-name
        ''' string, so renaming the method without changing the string breaks the call, including
        ''' the Begin/End pair, which has no attribute of its own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertData_tb_Withdraw", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertData_tb_Withdraw(ByVal objsession As Session, ByVal pDs As System.Data.DataSet, ByVal GUID As String, ByVal Total_Qty As Double, ByVal Sku_Index As String) As String
            ' The array is matched to the parameters by position, so it must list the values in
            ' the signature's order. Swapping GUID and Sku_Index, both strings, still compiles but
            ' sends each value under the other's element name. Invoke blocks until the response
            ' arrives, and a SOAP fault from the service surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("InsertData_tb_Withdraw", New Object() {objsession, pDs, GUID, Total_Qty, Sku_Index})
            ' results(0) is the deserialized return element; the cast to String leaves Nothing as
            ' Nothing, so a caller comparing the result to text should allow for that.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request and returns at once. The callback, if given, runs when the reply
        ''' is in, and asyncState comes back unchanged through the IAsyncResult's AsyncState. The
        ''' array must match the one the synchronous method builds, because both are serialized with
        ''' that method's metadata.
        ''' </summary>
        Public Function BeginInsertData_tb_Withdraw(ByVal objsession As Session, ByVal pDs As System.Data.DataSet, ByVal GUID As String, ByVal Total_Qty As Double, ByVal Sku_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertData_tb_Withdraw", New Object() {objsession, pDs, GUID, Total_Qty, Sku_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginInsertData_tb_Withdraw; calling it
        ''' before the request completes blocks until the reply arrives.
        ''' </summary>
        Public Function EndInsertData_tb_Withdraw(ByVal asyncResult As System.IAsyncResult) As String
            ' A fault or transport error from the asynchronous request is rethrown here rather
            ' than in Begin, so error handling belongs around the End call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends a DataSet together with GUID, SKU index and vehicle number, and reports the
        ''' outcome only as a Boolean, so a False result carries no reason text, unlike the String
        ''' returned by InsertData_tb_Withdraw.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Insert_OrderIxlanor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Insert_OrderIxlanor(ByVal objsession As Session, ByVal pDs As System.Data.DataSet, ByVal GUID As String, ByVal Sku_Index As String, ByVal Vehicle_No As String) As Boolean
            Dim results() As Object = Me.Invoke("Insert_OrderIxlanor", New Object() {objsession, pDs, GUID, Sku_Index, Vehicle_No})
            ' CType to Boolean unboxes the reply; in Visual Basic a Nothing here would become
            ' False rather than raising, so a missing value reads the same as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same five values in the same order as the synchronous call, plus the callback and state
        ''' object.
        ''' </summary>
        Public Function BeginInsert_OrderIxlanor(ByVal objsession As Session, ByVal pDs As System.Data.DataSet, ByVal GUID As String, ByVal Sku_Index As String, ByVal Vehicle_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Insert_OrderIxlanor", New Object() {objsession, pDs, GUID, Sku_Index, Vehicle_No}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair with the IAsyncResult from BeginInsert_OrderIxlanor; the Boolean is read from the
        ''' same first result slot as in the synchronous version.
        ''' </summary>
        Public Function EndInsert_OrderIxlanor(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends only the session and a withdraw index; the index travels as a string, so any
        ''' formatting of the key is left to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ConfirmWithdraw_Ixlanor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConfirmWithdraw_Ixlanor(ByVal objsession As Session, ByVal Withdraw_Index As String) As Boolean
            Dim results() As Object = Me.Invoke("ConfirmWithdraw_Ixlanor", New Object() {objsession, Withdraw_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the confirm request asynchronously with the same two values; collect the Boolean
        ''' with EndConfirmWithdraw_Ixlanor.
        ''' </summary>
        Public Function BeginConfirmWithdraw_Ixlanor(ByVal objsession As Session, ByVal Withdraw_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ConfirmWithdraw_Ixlanor", New Object() {objsession, Withdraw_Index}, callback, asyncState)
        End Function
        
        Public Function EndConfirmWithdraw_Ixlanor(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Rethrows any fault from the confirm request, so a False result from the next line
            ' means the service answered rather than failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Follows the same two-value shape as ConfirmWithdraw_Ixlanor, with a sales order index in
        ''' place of the withdraw index, and also answers with a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Update_tb_SalesOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_tb_SalesOrder(ByVal objsession As Session, ByVal SalesOrder_Index As String) As Boolean
            Dim results() As Object = Me.Invoke("Update_tb_SalesOrder", New Object() {objsession, SalesOrder_Index})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The string passed to BeginInvoke must equal the synchronous method's name, since the
        ''' asynchronous path reuses that method's SOAP attribute.
        ''' </summary>
        Public Function BeginUpdate_tb_SalesOrder(ByVal objsession As Session, ByVal SalesOrder_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Update_tb_SalesOrder", New Object() {objsession, SalesOrder_Index}, callback, asyncState)
        End Function
        
        Public Function EndUpdate_tb_SalesOrder(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Lookup by SKU ID and serial; the reply is a whole DataSet whose tables and columns are
        ''' defined by the service, not by this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutaway_BySKU_ID_Serial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutaway_BySKU_ID_Serial(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataPutaway_BySKU_ID_Serial", New Object() {objsession, pstrSKU_ID, pstrSerial})
            ' CType on a DataSet is a reference cast, not a conversion: Nothing passes through
            ' unchanged, so callers should test for Nothing and for an empty Tables collection
            ' before reading rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutaway_BySKU_ID_Serial(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutaway_BySKU_ID_Serial", New Object() {objsession, pstrSKU_ID, pstrSerial}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutaway_BySKU_ID_Serial(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Differs from GetDataPutaway_BySKU_ID_Serial only in sending the SKU index rather than
        ''' the SKU ID. Both are strings, so passing one where the other is expected compiles
        ''' without complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataSerial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataSerial(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrSerial As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataSerial", New Object() {objsession, pstrSKU_Index, pstrSerial})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataSerial(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal pstrSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataSerial", New Object() {objsession, pstrSKU_Index, pstrSerial}, callback, asyncState)
        End Function
        
        Public Function EndGetDataSerial(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asset putaway lookup keyed by barcode and serial. In wrapped literal style the parameter
        ''' names become the request element names, so renaming pstrserial here changes the element
        ''' the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutawayAsset_ByBarCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutawayAsset_ByBarCode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrserial As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataPutawayAsset_ByBarCode", New Object() {objsession, pstrBarCode, pstrserial})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutawayAsset_ByBarCode(ByVal objsession As Session, ByVal pstrBarCode As String, ByVal pstrserial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutawayAsset_ByBarCode", New Object() {objsession, pstrBarCode, pstrserial}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutawayAsset_ByBarCode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same reply type as the barcode lookup, keyed instead by SKU ID and serial number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataPutawayAsset_BySKU_ID_SN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataPutawayAsset_BySKU_ID_SN(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDataPutawayAsset_BySKU_ID_SN", New Object() {objsession, pstrSKU_ID, pstrSerial_No})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDataPutawayAsset_BySKU_ID_SN(ByVal objsession As Session, ByVal pstrSKU_ID As String, ByVal pstrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDataPutawayAsset_BySKU_ID_SN", New Object() {objsession, pstrSKU_ID, pstrSerial_No}, callback, asyncState)
        End Function
        
        Public Function EndGetDataPutawayAsset_BySKU_ID_SN(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a count as Double. For example, a reply of 4 arrives as a boxed Double 4.0 in
        ''' results(0), and the cast yields 4.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCountPutawayAsset_BySysPalletNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCountPutawayAsset_BySysPalletNo(ByVal objsession As Session, ByVal pstrSystem_Pallet_No As String) As Double
            Dim results() As Object = Me.Invoke("GetCountPutawayAsset_BySysPalletNo", New Object() {objsession, pstrSystem_Pallet_No})
            ' As with the Boolean operations, a Nothing would convert to 0 under CType,
            ' indistinguishable from a real count of zero.
            Return CType(results(0),Double)
        End Function
        
        Public Function BeginGetCountPutawayAsset_BySysPalletNo(ByVal objsession As Session, ByVal pstrSystem_Pallet_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCountPutawayAsset_BySysPalletNo", New Object() {objsession, pstrSystem_Pallet_No}, callback, asyncState)
        End Function
        
        Public Function EndGetCountPutawayAsset_BySysPalletNo(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' Looks up a putaway location by its alias and returns the matching data as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutawayLocation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutawayLocation(ByVal objsession As Session, ByVal pStrLocationAlias As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutawayLocation", New Object() {objsession, pStrLocationAlias})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutawayLocation(ByVal objsession As Session, ByVal pStrLocationAlias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutawayLocation", New Object() {objsession, pStrLocationAlias}, callback, asyncState)
        End Function
        
        Public Function EndGetPutawayLocation(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Companion to GetPutawayLocation that sends pStrLocation instead of an alias; both return
        ''' a DataSet for the caller to inspect.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPutawayLoc_ByBarcode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPutawayLoc_ByBarcode(ByVal objsession As Session, ByVal pStrLocation As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetPutawayLoc_ByBarcode", New Object() {objsession, pStrLocation})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetPutawayLoc_ByBarcode(ByVal objsession As Session, ByVal pStrLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPutawayLoc_ByBarcode", New Object() {objsession, pStrLocation}, callback, asyncState)
        End Function
        
        Public Function EndGetPutawayLoc_ByBarcode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends six values in this order: session, location, tag number, serial number, the
        ''' Boolean flag, and the suggested location alias. The last parameter's spelling is carried
        ''' into the request element name, so renaming it here would change what the service
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FindLocationAndInsert_Sharp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindLocationAndInsert_Sharp(ByVal objsession As Session, ByVal pstrLocation As String, ByVal pstrTagNo As String, ByVal pstrSerial_No As String, ByVal pboolPutAwayBySerial As Boolean, ByVal pstrSugguestLocation_Alias As String) As String
            Dim results() As Object = Me.Invoke("FindLocationAndInsert_Sharp", New Object() {objsession, pstrLocation, pstrTagNo, pstrSerial_No, pboolPutAwayBySerial, pstrSugguestLocation_Alias})
            ' The String result is returned exactly as received; this proxy does not interpret it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Carries the same six values as the synchronous call, with the Boolean flag still in
        ''' fifth position, followed by the callback and state object.
        ''' </summary>
        Public Function BeginFindLocationAndInsert_Sharp(ByVal objsession As Session, ByVal pstrLocation As String, ByVal pstrTagNo As String, ByVal pstrSerial_No As String, ByVal pboolPutAwayBySerial As Boolean, ByVal pstrSugguestLocation_Alias As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindLocationAndInsert_Sharp", New Object() {objsession, pstrLocation, pstrTagNo, pstrSerial_No, pboolPutAwayBySerial, pstrSugguestLocation_Alias}, callback, asyncState)
        End Function
        
        Public Function EndFindLocationAndInsert_Sharp(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this one sends no Session. Its argument array holds just
        ''' the SKU index and serial number, and the Begin and End methods carry the same two
        ''' values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTagPutAwayBySerial_No", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTagPutAwayBySerial_No(ByVal pstrSKU_Index As String, ByVal pStrSerial_No As String) As String
            Dim results() As Object = Me.Invoke("GetTagPutAwayBySerial_No", New Object() {pstrSKU_Index, pStrSerial_No})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetTagPutAwayBySerial_No(ByVal pstrSKU_Index As String, ByVal pStrSerial_No As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTagPutAwayBySerial_No", New Object() {pstrSKU_Index, pStrSerial_No}, callback, asyncState)
        End Function
        
        Public Function EndGetTagPutAwayBySerial_No(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Withdraw check by first barcode. Like the other CheckWithdraw operations, it pairs a
        ''' withdraw index with one item key and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemByBarcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemByBarcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode1 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawItemByBarcode1", New Object() {objsession, pstrWithdraw_Index, pstrBarcode1})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemByBarcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode1 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemByBarcode1", New Object() {objsession, pstrWithdraw_Index, pstrBarcode1}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemByBarcode1(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same withdraw-index-plus-key pairing, with a single barcode string; how the service
        ''' matches it against location or LP is decided remotely.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemLocation_Barcode_LP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemLocation_Barcode_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawItemLocation_Barcode_LP", New Object() {objsession, pstrWithdraw_Index, pstrBarcode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemLocation_Barcode_LP(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrBarcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemLocation_Barcode_LP", New Object() {objsession, pstrWithdraw_Index, pstrBarcode}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemLocation_Barcode_LP(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Sends a SKU index only, with no withdraw index, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Loading_Sku_Picking", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Loading_Sku_Picking(ByVal objsession As Session, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Loading_Sku_Picking", New Object() {objsession, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginLoading_Sku_Picking(ByVal objsession As Session, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Loading_Sku_Picking", New Object() {objsession, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndLoading_Sku_Picking(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Checks a withdraw by SKU index. The signature is identical to
        ''' CheckWithdrawHandOverBySKU_Index's, so only the operation-name string selects which one
        ''' the service runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemBySKU_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawItemBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemBySKU_Index(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Variant keyed by SKU barcode instead of SKU index; both keys are strings, so the caller
        ''' must pick the operation that matches the value it holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawItemBySKU_Barcode1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawItemBySKU_Barcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Barcode1 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawItemBySKU_Barcode1", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Barcode1})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawItemBySKU_Barcode1(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Barcode1 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawItemBySKU_Barcode1", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Barcode1}, callback, asyncState)
        End Function
        
        Public Function EndCheckWithdrawItemBySKU_Barcode1(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Hand-over variant with the same three values as CheckWithdrawItemBySKU_Index. A wrong
        ''' name string here would silently call the other operation rather than fail.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckWithdrawHandOverBySKU_Index", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckWithdrawHandOverBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("CheckWithdrawHandOverBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginCheckWithdrawHandOverBySKU_Index(ByVal objsession As Session, ByVal pstrWithdraw_Index As String, ByVal pstrSKU_Index As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckWithdrawHandOverBySKU_Index", New Object() {objsession, pstrWithdraw_Index, pstrSKU_Index}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginCheckWithdrawHandOverBySKU_Index; passing one
        ''' from a different Begin call would read the other operation's reply.
        ''' </summary>
        Public Function EndCheckWithdrawHandOverBySKU_Index(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
