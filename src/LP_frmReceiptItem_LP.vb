''' <summary>
''' Receives goods against one purchase order. On load it fetches the default customer, the server
''' date and the PO lines from the Business_Layer web service, binds the lines to grdPO_Item and
''' shows their summed OrderItem_Qty. The caller must set PurchaseOrder_Index, objBusiness_User,
''' PO_Ref_DocumentType_Index, Supplier_Name and PO_No_LP before the form loads, because the load
''' handler reads them. On save, CheckB4Save blocks any quantity above what is still open on the PO.
''' An order header is then inserted once, and its index and number are kept for reuse. Finally,
''' CreateOrderItem turns every grid line into an item row for InsertOrderItem_Sharp, and the
''' helpers rethrow errors to the button handlers that display them.
''' </summary>
Public Class LP_frmReceiptItem_LP

    '***********************************************************
    'Description : รับสินค้า
    '***********************************************************

#Region "Class Members"

    Private _objBusiness_Layer As New WebReference.Business_Layer

    'Header
    Private _Current_Order_Index As String = ""
    Private _Current_OrderItem_Index As String = ""
    Private _Current_Supplier_Index As String = ""
    Private _Current_Customer_Index As String = ""
    Private _Current_Total_Qty As Double = 0
    Private _Current_Total_Pallet As Integer = 0
    Private _Current_Qty As Double = 0
    Private _Qty_Per_Pallet As Double = 0
    ''' <summary>
    ''' Filled on load from the PO's document type, and written into both ItemStatus_Index and
    ''' ItemStatus_Des of every saved row.
    ''' </summary>
    Private _CurrentDefalut_ItemStatus_Index As String = ""
    Private _Current_Receipt_Item As New DataTable
    ''' <summary>
    ''' PO lines from the service and also the grid's DataSource, so AddOrderItem reads this same
    ''' table back through grdPO_Item.DataSource.
    ''' </summary>
    Private _PO_Item As New DataTable
    Private _Current_SKU As New DataTable
    Private _Current_ItemStatus As String = ""
    Private _Total_Receipt_Item As New DataTable

    'command
    Private _PO_Index As String = ""
    Private _Supplier_Name As String = ""
    ''' <summary>
    ''' Empty until the first save, when InsertOrderHeader_Sharp returns the order number. The
    ''' header call receives it while still empty.
    ''' </summary>
    Private _Order_No As String = ""
    Private _objBusiness_User As New WebReference.Session

    'MsgAlert
    Private _Expect_Qty As Double = 0
    Private _Is_Start_Receiving As Boolean = False

    'Receiving
    Private _PO_Ref_DocumentType_Index As String = ""
    Private _PO_Remark As String = ""
    Private _PO_No_LP As String = ""

    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm

    Private _Default_ItemStatus As New DataTable

#End Region

#Region "Attributes"

    Public Property PurchaseOrder_Index() As String
        Get
            Return _PO_Index
        End Get
        Set(ByVal Value As String)
            _PO_Index = Value
        End Set
    End Property

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Public Property Is_Start_Receiving() As Boolean
        Get
            Return _Is_Start_Receiving
        End Get
        Set(ByVal Value As Boolean)
            _Is_Start_Receiving = Value
        End Set
    End Property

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

    Public Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get
        Set(ByVal Value As String)
            _Supplier_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Empty until a save creates the order header. After that it holds the index returned by the
    ''' service.
    ''' </summary>
    Public ReadOnly Property Current_Order_Index() As String
        Get
            Return _Current_Order_Index
        End Get
    End Property

#End Region

#Region "Form Methods"

    Private Sub LP_frmReceiptItem_LP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.WaitCursor

            ' LoadDefaultCustomer catches its own errors, so a failure there shows a message and
            ' loading continues with an empty customer index.
            LoadDefaultCustomer()


            'Set Date
            Dim Business_Layer_Server As New WebReference.Business_Layer
            Dim strServerDate As String = Business_Layer_Server.GetServerDate(objBusiness_User)
            Dim _ServerDate As New Date()

            ' Reads the date by fixed positions: year from characters 0–3, month from 5–6 and day
            ' from 8–9, so a yyyy-MM-dd prefix works and any time part is dropped. A shorter or
            ' differently ordered string throws, and the Catch below shows the error.
            _ServerDate = New Date(CInt(strServerDate.Substring(0, 4)), CInt(strServerDate.Substring(5, 2)), CInt(strServerDate.Substring(8, 2)))

            dtpOrder_Date.Value = _ServerDate

            txtSupplier_Name.Text = Supplier_Name
            txtPO_No_LP.Text = PO_No_LP

            ' Set before the PO lines are fetched, so it is True even if the fetch below fails.
            Is_Start_Receiving = True

            Dim dsPO_Item As New DataSet
            dsPO_Item = Business_Layer_Server.GetPO_Item(_objBusiness_User, _PO_Index)
            _PO_Item = dsPO_Item.Tables.Item(0)
            ' The grid's first table style applies only when its MappingName equals the bound
            ' table's name.
            grdPO_Item.TableStyles(0).MappingName = _PO_Item.TableName
            grdPO_Item.DataSource = _PO_Item

            'For Qty
            Call Sum_Total_Qty()

            'Get Default_ItemStatus_Index in Document_Type
            _CurrentDefalut_ItemStatus_Index = Business_Layer_Server.getDefaultItemStatusByDocumentType_Index(_objBusiness_User, _PO_Ref_DocumentType_Index)

        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Takes Customer_Index from the first row of the first returned table. With no rows the field
    ''' stays empty, and errors are shown here rather than rethrown.
    ''' </summary>
    Public Sub LoadDefaultCustomer()
        Try
            Dim dtCustomer As New DataTable
            Dim dsCustomer As New DataSet
            Dim mywcf As New WebReference.Business_Layer
            dsCustomer = mywcf.GetDefaultCustomer(objBusiness_User)
            dtCustomer = dsCustomer.Tables(0)
            If dtCustomer.Rows.Count > 0 Then
                ' Assigned through an implicit conversion to String, so a DBNull value throws and
                ' lands in the Catch.
                _Current_Customer_Index = dtCustomer.Rows(0)("Customer_Index")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "Save"

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' CheckB4Save shows its own alert before returning False, so nothing is sent to the
            ' service.
            If Not CheckB4Save() Then Exit Sub
            Dim myOrderNo(2) As String
            Dim mywcf As New WebReference.Business_Layer
            Dim mywcf_Insert As New WebReference.Business_Layer
            Dim myOrderHeader As New DataTable
            Dim myOrderItem As New DataSet

            ' The header is created only once. If the item insert throws, the form stays open and
            ' a second save reuses the same header instead of creating another.
            If _Current_Order_Index = "" Then
                ' The result array holds the new order index at 0 and the order number at 1. Both
                ' PO numbers come from the text boxes.
                myOrderNo = mywcf.InsertOrderHeader_Sharp(_objBusiness_User, _PO_Ref_DocumentType_Index, _Current_Supplier_Index, _Order_No, _Current_Customer_Index, dtpOrder_Date.Value, txtPO_No_LP.Text, txtPO_NO.Text, "")
                _Current_Order_Index = myOrderNo(0)
                _Order_No = myOrderNo(1)
            End If

            ' The service takes the items as a DataSet, so the single table built from the grid is
            ' wrapped in one.
            myOrderItem.Tables.Add(CreateOrderItem())
            mywcf_Insert.InsertOrderItem_Sharp(_objBusiness_User, myOrderItem, True, False)

            Cursor.Current = Cursors.Default

            ' Shows the order number returned by the header insert, then closes the form.
            _MsgAlert.ShowMessage("คุณได้รับสินค้าเรียบร้อยแล้ว" & vbCrLf & " ตามเลขที่เอกสาร " & _Order_No)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Support Sub/Func"


    ''' <summary>
    ''' Leaves the label unchanged when there is no table or no row. The filter "1=1" matches every
    ''' row, so lines with 5 and 7 show 12.
    ''' </summary>
    Private Sub Sum_Total_Qty()
        Try
            If _PO_Item Is Nothing = True Then
                Exit Sub
            End If

            If _PO_Item.Rows.Count = 0 Then
                Exit Sub
            End If

            lblTotal_Qty.Text = "จน.รวม : " & _PO_Item.Compute("SUM(OrderItem_Qty)", "1=1")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the label on demand, for example after quantities are changed in the grid. Only
    ''' the error message is shown, not the stack trace.
    ''' </summary>
    Private Sub btnSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSum.Click
        Try
            Call Sum_Total_Qty()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Open quantity is Total_Qty minus Total_Received_Qty. For example, line A has 10 ordered and
    ''' 4 received (open 6), and line B has 5 and 5 (open 0). Entering A=0, B=1 passes the total
    ''' test (1 ≤ 6) but fails on B (1 &gt; 0). On an empty table SUM yields DBNull, the Double
    ''' conversion throws, and btnSave_Click shows the error.
    ''' </summary>
    Private Function CheckB4Save() As Boolean
        Try
            Dim QtyCurrent As Double = 0
            Dim PO_Item_Qty As Double = 0
            Dim PO_Item_Qty_Received As Double = 0

            QtyCurrent = _PO_Item.Compute("SUM(OrderItem_Qty)", "1=1")
            PO_Item_Qty = _PO_Item.Compute("SUM(Total_Qty)", "1=1")
            PO_Item_Qty_Received = _PO_Item.Compute("SUM(Total_Received_Qty)", "1=1")

            ' Compares totals over all lines, then each line against its own open quantity.
            If QtyCurrent > PO_Item_Qty - PO_Item_Qty_Received Then
                _MsgAlert.ShowMessage("ไม่สามารถรับสินค้าเกิน PO ได้")
                Return False
            End If

            For Each drLine As DataRow In _PO_Item.Rows
                ' Compares the row values late-bound as Object, so a DBNull in any of the three
                ' columns throws here.
                If drLine("OrderItem_Qty") > drLine("Total_Qty") - drLine("Total_Received_Qty") Then
                    _MsgAlert.ShowMessage("ไม่สามารถรับสินค้าเกิน PO ได้")
                    Return False
                End If
            Next

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only Weight, Volume and Qty are typed Double. Every other column defaults to String, so
    ''' AddOrderItem fills them with strings.
    ''' </summary>
    Private Function CreateOrderItem() As DataTable
        Try
            Dim podtOrderItem As DataTable = New DataTable()

            With podtOrderItem
                .Columns.Add(New DataColumn("Dup"))
                .Columns.Add(New DataColumn("No"))
                .Columns.Add(New DataColumn("Order_Index"))
                .Columns.Add(New DataColumn("Order_No"))
                .Columns.Add(New DataColumn("Order_Date"))
                .Columns.Add(New DataColumn("Order_Time"))

                .Columns.Add(New DataColumn("SKU_Index"))
                .Columns.Add(New DataColumn("SKU_ID"))
                .Columns.Add(New DataColumn("Package_Index"))
                .Columns.Add(New DataColumn("Weight", GetType(Double)))
                .Columns.Add(New DataColumn("Volume", GetType(Double)))

                .Columns.Add(New DataColumn("Barcode"))
                .Columns.Add(New DataColumn("SN"))
                .Columns.Add(New DataColumn("DO_No"))
                .Columns.Add(New DataColumn("PO_No"))
                .Columns.Add(New DataColumn("PO_Index"))
                .Columns.Add(New DataColumn("POItem_Index"))

                .Columns.Add(New DataColumn("Supplier_Index"))
                .Columns.Add(New DataColumn("Customer_Index"))
                .Columns.Add(New DataColumn("DocumentType_Index"))
                .Columns.Add(New DataColumn("Plot"))
                .Columns.Add(New DataColumn("Qty", GetType(Double)))

                .Columns.Add(New DataColumn("ItemStatus_Index"))
                .Columns.Add(New DataColumn("Str1"))
                .Columns.Add(New DataColumn("Str2"))
                .Columns.Add(New DataColumn("Str4"))
                .Columns.Add(New DataColumn("ItemStatus_Des"))

            End With

            Call AddOrderItem(podtOrderItem)

            Return podtOrderItem

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds one row per grid line and repeats the header values (order, supplier, customer,
    ''' document type, date) on each. The item status for all of them comes from the document type.
    ''' </summary>
    Private Sub AddOrderItem(ByRef podtOrderItem As DataTable)
        Try
            Dim drd As DataRow
            Dim drd2 As DataRow

            With podtOrderItem
                For Each drd2 In CType(grdPO_Item.DataSource, DataTable).Rows
                    drd = .NewRow
                    ' Column lookup in a DataTable ignores case, so "DUP" fills the "Dup" column.
                    drd("DUP") = ""
                    ' Counted before the row is added, so rows are numbered 1, 2, 3 in grid order.
                    drd("No") = .Rows.Count + 1
                    drd("Order_Index") = _Current_Order_Index
                    drd("Order_No") = _Order_No
                    drd("Order_Date") = dtpOrder_Date.Value
                    drd("Order_Time") = ""
                    drd("SKU_Index") = (drd2("SKU_Index")).ToString
                    drd("SKU_ID") = (drd2("SKU_ID")).ToString
                    drd("Package_Index") = (drd2("Package_Index")).ToString
                    drd("Weight") = (drd2("Weight")).ToString
                    drd("Volume") = (drd2("Volume")).ToString
                    drd("Barcode") = ""
                    drd("SN") = ""
                    drd("DO_No") = ""
                    drd("PO_No") = txtPO_NO.Text
                    drd("PO_Index") = _PO_Index
                    ' PurchaseOrderItem_Index links each receipt row to its PO line.
                    drd("POItem_Index") = (drd2("PurchaseOrderItem_Index")).ToString
                    ' The PO line's Ref_No1, Ref_No2 and WareHouse_Code are carried into Str1,
                    ' Str2 and Str4.
                    drd("Str1") = (drd2("Ref_No1")).ToString
                    drd("Str2") = (drd2("Ref_No2")).ToString
                    drd("Str4") = (drd2("WareHouse_Code")).ToString

                    drd("Supplier_Index") = _Current_Supplier_Index
                    drd("Customer_Index") = _Current_Customer_Index
                    drd("DocumentType_Index") = _PO_Ref_DocumentType_Index
                    ' Plot stores the order date as a yyyy-MM-dd string, separate from the full
                    ' date value in Order_Date.
                    drd("Plot") = dtpOrder_Date.Value.ToString("yyyy-MM-dd")
                    ' Same OrderItem_Qty that CheckB4Save checked. Lines with zero are still
                    ' added, since every grid row is copied.
                    drd("Qty") = (drd2("OrderItem_Qty")).ToString
                    drd("ItemStatus_Index") = _CurrentDefalut_ItemStatus_Index
                    drd("ItemStatus_Des") = _CurrentDefalut_ItemStatus_Index
                    .Rows.Add(drd)
                Next
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
