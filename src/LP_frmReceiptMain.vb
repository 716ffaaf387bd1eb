' Runs the main receiving screen. On load it fills the document type list, the default customer,
' the server date and the reason list, then copies the PO details set by the caller into the form.
' Each press of the receipt button creates the order header on the server once. It then hands the
' order and its running state (received items, totals, SKU, PO lines) to LP_frmReceiptItem, reads
' that state back after the modal dialog closes, and reloads the order's item grid. The loaders
' that branch on AppMode call the web service only in Online mode. Leaving through the menu button
' logs a receiving confirmation if any items were received.
Imports WMS_Mobile_Ixlanor.WebReference
Public Class LP_frmReceiptMain

    Private _objBusiness_Layer As New WebReference.Business_Layer

    ''' <summary>
    ''' Empty until the first receipt press inserts the order header; once set, later presses reuse
    ''' the same order instead of creating another.
    ''' </summary>
    Private _Current_Order_Index As String = ""
    Private _Current_OrderItem_Index As String = ""
    Private _Current_Supplier_Index As String = ""
    Private _Current_Customer_Index As String = ""
    ''' <summary>
    ''' Running received quantity returned by the item form; while it is zero, a receipt press
    ''' reloads the PO lines from the server.
    ''' </summary>
    Private _Current_Total_Qty As Double = 0
    Private _Current_Total_Pallet As Integer = 0
    Private _Current_Qty As Double = 0
    Private _Qty_Per_Pallet As Double = 0
    Private _CurrentDefalut_ItemStatus_Index As String = ""

    ''' <summary>
    ''' Received-item tables kept between dialogs; they are passed to the item form only when they
    ''' hold rows, and are replaced by whatever the form returns.
    ''' </summary>
    Private _Current_Receipt_Item As New DataTable
    Private _PO_Item As New DataTable

    Private _Current_SKU As New DataTable
    Private _Current_ItemStatus As String = ""

    Private _Total_Receipt_Item As New DataTable

    Private _AppMode As Mode = Mode.Online
    Private _PO_Index As String = ""


    ''' <summary>
    ''' Set by the caller before the form is shown; a non-empty value makes the item form treat the
    ''' receipt as PO-based and picks the header insert that sends the PO numbers.
    ''' </summary>
    Public Property PurchaseOrder_Index() As String
        Get
            Return _PO_Index
        End Get
        Set(ByVal Value As String)
            _PO_Index = Value
        End Set

    End Property

    Public Property AppMode() As Mode
        Get
            Return _AppMode
        End Get
        Set(ByVal Value As Mode)
            _AppMode = Value
        End Set
    End Property

    Public Enum Mode
        Online = 0
        Offline = 1
    End Enum

    Private _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property


    Private _Expect_Qty As Double = 0
    Private _Is_Start_Receiving As Boolean = False
    ''' <summary>
    ''' Set to True on load, then passed into each item dialog and read back from it once the dialog
    ''' closes.
    ''' </summary>
    Public Property Is_Start_Receiving() As Boolean
        Get
            Return _Is_Start_Receiving
        End Get
        Set(ByVal Value As Boolean)
            _Is_Start_Receiving = Value
        End Set
    End Property

    Private _PO_Ref_DocumentType_Index As String = ""
    Private _PO_Remark As String = ""
    Private _PO_No_LP As String = ""
    Public Property PO_Ref_DocumentType_Index() As String
        Get
            Return _PO_Ref_DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _PO_Ref_DocumentType_Index = Value
        End Set
    End Property

    Public Property PO_Remark() As String
        Get
            Return _PO_Remark
        End Get
        Set(ByVal Value As String)
            _PO_Remark = Value
        End Set
    End Property
    Public Property PO_No_LP() As String
        Get
            Return _PO_No_LP
        End Get
        Set(ByVal Value As String)
            _PO_No_LP = Value
        End Set
    End Property

    Private _Supplier_Name As String = ""
    Public Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get
        Set(ByVal Value As String)
            _Supplier_Name = Value
        End Set
    End Property


    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm

    Public ReadOnly Property Current_Order_Index() As String
        Get
            Return _Current_Order_Index
        End Get
    End Property

    Private _Default_ItemStatus As New DataTable

    ''' <summary>
    ''' Fires on every activation, including when the modal item dialog closes, so focus returns to
    ''' the SO number box.
    ''' </summary>
    Private Sub ReceiptMain_Sharp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtSO_No.Focus()
    End Sub

    Private Sub ReceiptMain_Sharp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If _Current_Order_Index <> "" Then

            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        Finally

        End Try

    End Sub

    Private Sub ReceiptMain_Sharp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Document types must be bound before PO_Ref_DocumentType_Index is applied below,
            ' since SelectedValue can only match a value in the bound list.
            LoadDocumentType(1)
            LoadDefaultCustomer()

            Dim objBusiness_Layer As New WebReference.Business_Layer

            Dim StrDateTime As String = objBusiness_Layer.GetServerDate(objBusiness_User)
            Dim CurrentDateTime As New DateTime
            ' Year, month and day are read from fixed offsets 0-3, 5-6 and 8-9, so the server
            ' string must begin in a yyyy?MM?dd layout with one separator character each; the time
            ' part is dropped. A shorter or differently laid out string throws and is shown by the
            ' Catch below.
            CurrentDateTime = New DateTime(CInt(StrDateTime.Substring(0, 4)), CInt(StrDateTime.Substring(5, 2)), CInt(StrDateTime.Substring(8, 2)))
            dtpOrder_Date.Value = CurrentDateTime

            LoadReason()
            If PO_Ref_DocumentType_Index <> "" Then
                cboDoc_Type.SelectedValue = PO_Ref_DocumentType_Index
            End If

            txtSupplier_Name.Text = Supplier_Name
            txtPO_Remark.Text = PO_Remark
            txtPO_No_LP.Text = PO_No_LP
            Is_Start_Receiving = True

            ' Only this exact document type index enables the SO number field and its label; for
            ' any other type their enabled state is left as designed.
            If PO_Ref_DocumentType_Index = "0010000000067" Then
                txtSO_No.Enabled = True
                lblSO_No.Enabled = True
            End If
            txtSO_No.Text = ""


        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnReceipt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReceipt.Click

        Try
            ' CheckingB4ReceiptItem returns True, so this guard does not stop the flow.
            If Not CheckingB4ReceiptItem() Then
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim _ReceiptItem As New LP_frmReceiptItem
            _ReceiptItem.objBusiness_User = _objBusiness_User
            _ReceiptItem.IsUseRef_PO = _PO_Index <> ""


            If _Current_Order_Index = "" Then

                ' Three-element array; index 0 receives the new order index and index 1 the
                ' generated order number.
                Dim ReturnValue(2) As String
                Dim objBusiness_Order As New WebReference.Business_Layer

                ' The branch follows whether the receipt has a PO, as set on the item form above.
                If _ReceiptItem.IsUseRef_PO = True Then
                    ReturnValue = objBusiness_Order.InsertOrderHeader_Sharp(_objBusiness_User, CStr(cboDoc_Type.SelectedValue), _Current_Supplier_Index, txtOrder_No.Text, _Current_Customer_Index, _
                                                                            dtpOrder_Date.Value, txtPO_No_LP.Text, txtPO_NO.Text, txtRemark.Text)
                Else
                    ' Without a PO, the SO number goes in the slot that the PO case fills with
                    ' txtPO_No_LP, and an empty string is sent for the PO number.
                    ReturnValue = objBusiness_Order.InsertOrderHeader_Sharp(_objBusiness_User, CStr(cboDoc_Type.SelectedValue), _Current_Supplier_Index, txtOrder_No.Text, _Current_Customer_Index, _
                                                                            dtpOrder_Date.Value, txtSO_No.Text, "", txtRemark.Text)
                End If

                _Current_Order_Index = ReturnValue(0)
                txtOrder_No.Text = ReturnValue(1)
            End If


            _ReceiptItem.Order_Index = _Current_Order_Index
            _ReceiptItem.Order_No = txtOrder_No.Text
            _ReceiptItem.Order_Date = dtpOrder_Date.Value.Date
            ' Receipt time comes from the device clock at the moment of the press, in 24-hour
            ' HH:mm form.
            _ReceiptItem.Order_Time = Now.ToString("HH:mm")
            _ReceiptItem.Current_SKU = _Current_SKU
            _ReceiptItem.DO_No = txtSO_No.Text.Trim

            _ReceiptItem.Customer_Index = _Current_Customer_Index
            _ReceiptItem.Supplier_Index = _Current_Supplier_Index
            _ReceiptItem.DocumentType_Index = CStr(cboDoc_Type.SelectedValue)

            If _Current_Total_Qty = 0 Then
                'Get From PO

                Dim ds As New DataSet
                Dim objBusiness As New WebReference.Business_Layer
                ' A zero running total means nothing has been received yet, so the PO lines are
                ' fetched fresh for _PO_Index; otherwise the table returned by the last dialog is
                ' kept.
                ds = objBusiness.GetPO_Item(_objBusiness_User, _PO_Index)
                _PO_Item = ds.Tables(0)

            Else

                _ReceiptItem.PO_Item = New DataTable

            End If
            _ReceiptItem.PO_Item = _PO_Item
            _ReceiptItem.Current_Total_Qty = _Current_Total_Qty


            ' Once an order exists, its header fields are locked so later receipts stay on the
            ' same order number, type and date.
            txtOrder_No.ReadOnly = True
            cboDoc_Type.Enabled = False
            dtpOrder_Date.Enabled = False
            txtSO_No.ReadOnly = False
            If _Current_Receipt_Item.Rows.Count > 0 Then
                _ReceiptItem.Current_Receipt_Item = _Current_Receipt_Item
            End If
            If _Total_Receipt_Item.Rows.Count > 0 Then
                _ReceiptItem.Total_Receipt_Item = _Total_Receipt_Item
            End If
            Cursor.Current = Cursors.Default
            _ReceiptItem.Is_Start_Receiving = Is_Start_Receiving
            _ReceiptItem.PO_Index = _PO_Index
            _ReceiptItem.ShowDialog()
            ' After the modal dialog closes, the shared state is read back, so the next press
            ' continues from where the item form left off.
            Is_Start_Receiving = _ReceiptItem.Is_Start_Receiving
            TabCtrlReceiptMain.SelectedIndex = 1
            _Current_Total_Qty = _ReceiptItem.Current_Total_Qty
            _Current_SKU = _ReceiptItem.Current_SKU
            _Current_Receipt_Item = _ReceiptItem.Current_Receipt_Item
            _PO_Item = _ReceiptItem.PO_Item
            _Total_Receipt_Item = _ReceiptItem.Total_Receipt_Item
            ' Dispose is called only after every property has been read back from the dialog.
            _ReceiptItem.Dispose()
            lblTotal.Text = "จน. สินค้ารวม : " & _Current_Total_Qty

            ' Reloads the grid from the server so it shows the items just saved under this order.
            LoadOrderItem(_Current_Order_Index)

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu.Click

        ' The confirmation log is written only when received items exist; otherwise the form
        ' simply closes.
        If _Total_Receipt_Item.Rows.Count > 0 Then

            Dim objBusiness_Receive As New WebReference.Business_Layer
            objBusiness_Receive.Insert_Log_Confirm_Receiving(objBusiness_User, _Current_Order_Index, txtOrder_No.Text)


        End If
        Close()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try
    End Sub

#Region "Function LoadDocumentType & LoadOrderType & LoadPurchaseOrder & LoadOrderItem"

    'ดึงข้อมูล DocumentType จาก Layer
    Private Sub LoadDocumentType(ByVal pintProcess_ID As Integer)

        Dim _DataTable As New DataTable
        Dim _DataSet As New DataSet
        ' In Offline mode the table stays empty, so the combo is bound to no rows.
        Select Case AppMode
            Case Mode.Online
                Dim objBusiness_Layer As New WebReference.Business_Layer
                _DataSet = objBusiness_Layer.GetDocumentTypeList(objBusiness_User, pintProcess_ID, "")
                _DataTable = _DataSet.Tables(0)

            Case Mode.Offline

            Case Else

        End Select
        _Default_ItemStatus = _DataTable
        ' ValueMember and DisplayMember are set before DataSource, so the binding uses those
        ' columns from the start.
        cboDoc_Type.ValueMember = "DocumentType_Index"
        cboDoc_Type.DisplayMember = "Description"
        cboDoc_Type.DataSource = _DataTable
    End Sub

    ''' <summary>
    ''' Queries the purchase order list for one month and year, passing pboolIsFillter through to
    ''' the service.
    ''' </summary>
    Public Sub LoadPurchaseOrder(ByVal pintPO_Date_Month As Integer, ByVal pintPO_Date_Year As Integer, ByVal pboolIsFillter As Boolean)

        Dim _DataTable As New DataTable
        Dim _DataSet As New DataSet
        Select Case AppMode
            Case Mode.Online
                Dim objBusiness_Layer As New WebReference.Business_Layer
                _DataSet = objBusiness_Layer.GetPurchaseOrderList(objBusiness_User, pintPO_Date_Month, pintPO_Date_Year, pboolIsFillter)
                _DataTable = _DataSet.Tables(0)
            Case Mode.Offline

            Case Else

        End Select
    End Sub
    Public Sub LoadOrderItem(ByVal pOrder_Index As String)

        Dim _DataTable As New DataTable
        Dim _DataSet As New DataSet
        Select Case AppMode
            Case Mode.Online
                Dim objBusiness_Layer As New WebReference.Business_Layer
                _DataSet = objBusiness_Layer.GetOrderItemList(objBusiness_User, pOrder_Index)
                _DataTable = _DataSet.Tables(0)

                ' With no rows, the grid keeps its previous data source and only the total label
                ' is reset to 0.
                If _DataSet.Tables(0).Rows.Count > 0 Then
                    ' The first table style applies only when its MappingName matches the bound
                    ' table's name.
                    dgReceiptMain.TableStyles(0).MappingName = _DataTable.TableName
                    dgReceiptMain.DataSource = _DataTable
                    ' Compute sums the Qty column over all rows, since the filter 1=1 matches
                    ' every row; for example, rows with Qty 5 and 3 show 8.
                    lblTotal.Text = "จน. สินค้ารวม : " & _DataTable.Compute("SUM(Qty)", "1=1")
                Else
                    lblTotal.Text = "จน. สินค้ารวม : " & 0
                End If


            Case Mode.Offline

            Case Else

        End Select

    End Sub

    'ดึงข้อมูล Customer Default จาก Layer   
    Public Sub LoadDefaultCustomer()

        Dim _DataTable As New DataTable
        Dim _DataSet As New DataSet
        Select Case AppMode
            Case Mode.Online
                Dim objBusiness_Layer As New WebReference.Business_Layer
                _DataSet = objBusiness_Layer.GetDefaultCustomer(objBusiness_User)
                _DataTable = _DataSet.Tables(0)

            Case Mode.Offline

            Case Else

        End Select
        ' Takes Customer_Index from the first row only; with no rows, the customer index stays
        ' empty.
        If _DataTable.Rows.Count > 0 Then
            _Current_Customer_Index = CStr(_DataTable.Rows(0)("Customer_Index"))
        End If
    End Sub

#End Region

    Private Function CheckingB4ReceiptItem() As Boolean
        Return True
    End Function

    Private Sub LoadReason()
        Try
            Dim objBusiness_Layer As New WebReference.Business_Layer
            Dim ds As New DataSet
            ds = objBusiness_Layer.GetReason(_objBusiness_User)
            Dim dt As DataTable = ds.Tables(0)
            Dim dr As DataRow
            ' A row with index -1 and a blank description is inserted at position 0, ahead of the
            ' server's reasons.
            dr = dt.NewRow
            dr("QCReason_Index") = "-1"
            dr("Description") = ""
            dt.Rows.InsertAt(dr, 0)
            dt = Nothing
        Catch ex As Exception
            ' Rethrown to the caller, where the Load handler's Catch shows it.
            Throw ex
        End Try
    End Sub

End Class
