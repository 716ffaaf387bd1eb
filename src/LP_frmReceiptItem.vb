''' <summary>
''' Receives goods line by line into a receipt order on a mobile form. A scanned barcode is looked
''' up through the web service and checked against lines already received. When IsUseRef_PO is set,
''' it is also checked against the open purchase order quantity. An accepted scan fills
''' _Current_SKU, and a valid quantity then adds a row to the grid-bound Current_Receipt_Item and a
''' copy to Total_Receipt_Item. Save sends the grid table through InsertOrderItem_Sharp. The caller
''' must set the order fields, DocumentType_Index and PO_Item before Load, and a status change or
''' finished line empties _Current_SKU so the next quantity needs a fresh scan.
''' </summary>
Public Class LP_frmReceiptItem

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Variable"
    ''' <summary>
    ''' One alert and one confirm dialog per form, reused for every message.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Session object passed as the first argument to every web service call in this form.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Private _Order_Index As String = ""
    Private _Order_No As String
    Private _Order_Date As Date
    Private _Order_Time As String
    Private _DocumentType_Index As String = ""
    Private _Customer_Index As String = ""
    Private _Supplier_Index As String = ""
    Private _DO_No As String = ""
    Private _PO_Index As String = ""
    Private _PO_No As String = ""
    ''' <summary>
    ''' Running sum of Qty over the lines added in this form. AddItem raises it, btnDelete lowers
    ''' it, and Save only proceeds while it is above zero.
    ''' </summary>
    Private _Current_Total_Qty As Double = 0
    ''' <summary>
    ''' Purchase order lines keyed by SKU_Index. AddItem and btnDelete change Total_Received_Qty and
    ''' Received_Qty here in memory, so the over-receipt checks see this session's lines before
    ''' anything is saved.
    ''' </summary>
    Private _PO_Item As New DataTable
    ''' <summary>
    ''' Every line added, kept apart from the grid table. Scans check it for duplicates, so lines in
    ''' a table the caller passes in also block repeat scans.
    ''' </summary>
    Private _Total_Receipt_Item As New DataTable
    ''' <summary>
    ''' Bound to grdReceipt_Item and sent by Save. Rows sit newest first.
    ''' </summary>
    Private _Current_Receipt_Item As New DataTable
    Private _IsUseRef_PO As Boolean = True
    Private _Default_ItemStatus_Index As String = ""
    ''' <summary>
    ''' Result of the last accepted barcode lookup. An empty table means no scan is pending, which
    ''' txtQty_KeyPress refuses.
    ''' </summary>
    Private _Current_SKU As New DataTable
    ''' <summary>
    ''' When the caller sets it True, the first accepted scan logs the start of receiving once and
    ''' clears it.
    ''' </summary>
    Private _Is_Start_Receiving As Boolean = False

    ''' <summary>
    ''' Written into Str1 of each line when no purchase order is used.
    ''' </summary>
    Private _SO_No As String = ""
#End Region

#Region "Property"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property
    Public Property Order_No() As String
        Get
            Return _Order_No
        End Get
        Set(ByVal Value As String)
            _Order_No = Value
        End Set
    End Property
    Public Property Order_Date() As Date
        Get
            Return _Order_Date
        End Get
        Set(ByVal Value As Date)
            _Order_Date = Value
        End Set
    End Property
    Public Property Order_Time() As String
        Get
            Return _Order_Time
        End Get
        Set(ByVal Value As String)
            _Order_Time = Value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
        End Set
    End Property
    Public Property DO_No() As String
        Get
            Return _DO_No
        End Get
        Set(ByVal Value As String)
            _DO_No = Value
        End Set
    End Property
    Public Property PO_Index() As String
        Get
            Return _PO_Index
        End Get
        Set(ByVal Value As String)
            _PO_Index = Value
        End Set
    End Property
    Public Property PO_No() As String
        Get
            Return _PO_No
        End Get
        Set(ByVal Value As String)
            _PO_No = Value
        End Set
    End Property
    Public Property Current_Total_Qty() As Double
        Get
            Return _Current_Total_Qty
        End Get
        Set(ByVal Value As Double)
            _Current_Total_Qty = Value
        End Set
    End Property
    Public Property PO_Item() As DataTable
        Get
            Return _PO_Item
        End Get
        Set(ByVal Value As DataTable)
            _PO_Item = Value
        End Set
    End Property
    Public Property Total_Receipt_Item() As DataTable
        Get
            Return _Total_Receipt_Item
        End Get
        Set(ByVal Value As DataTable)
            _Total_Receipt_Item = Value
        End Set
    End Property
    Public Property Current_Receipt_Item() As DataTable
        Get
            Return _Current_Receipt_Item
        End Get
        Set(ByVal Value As DataTable)
            _Current_Receipt_Item = Value
        End Set
    End Property
    Public Property IsUseRef_PO() As Boolean
        Get
            Return _IsUseRef_PO
        End Get
        Set(ByVal Value As Boolean)
            _IsUseRef_PO = Value
        End Set
    End Property

    ''' <summary>
    ''' Spelled as it stands and backed by _Default_ItemStatus_Index. LoadItemStatus gets the
    ''' preselected status from the web service instead.
    ''' </summary>
    Public Property Defalut_ItemStatus_Index() As String
        Get
            Return _Default_ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _Default_ItemStatus_Index = Value
        End Set
    End Property

    Public Property Current_SKU() As DataTable
        Get
            Return _Current_SKU
        End Get
        Set(ByVal Value As DataTable)
            _Current_SKU = Value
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

    Public Property SO_No() As String
        Get
            Return _SO_No
        End Get
        Set(ByVal Value As String)
            _SO_No = Value
        End Set
    End Property


#End Region

#Region "Function & Method"

    ''' <summary>
    ''' Runs each time the form comes back to the front, for example after an SKU dialog closes, so
    ''' the scanner input lands in the barcode box.
    ''' </summary>
    Private Sub ReceiptItems_Sharp_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Builds the line schema only if the caller gave an empty table. Otherwise the caller's
    ''' columns and rows are kept and shown.
    ''' </summary>
    Private Sub ReceiptItems_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Shows any starting total the caller set before Load.
            Refresh_Qty()

            With Me.Current_Receipt_Item
                If .Columns.Count = 0 Then
                    .Columns.Add(New DataColumn("Dup"))
                    .Columns.Add(New DataColumn("No"))
                    .Columns.Add(New DataColumn("Order_Index"))
                    .Columns.Add(New DataColumn("Order_No"))
                    .Columns.Add(New DataColumn("Order_Date"))
                    .Columns.Add(New DataColumn("Order_Time"))
                    .Columns.Add(New DataColumn("SKU_Index"))
                    .Columns.Add(New DataColumn("SKU_ID"))
                    .Columns.Add(New DataColumn("Package_Index"))
                    ' Weight, Volume and Qty are typed Double. The other columns hold strings, so
                    ' AddItem's assignments are converted on store.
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
                End If
            End With
            ' Clone copies columns but no rows. The two tables must share column order, because
            ' AddItem copies rows by ItemArray position.
            If Total_Receipt_Item.Columns.Count = 0 Then
                Total_Receipt_Item = Current_Receipt_Item.Clone
            End If
            Me.grdReceipt_Item.DataSource = Current_Receipt_Item
            ' Needs DocumentType_Index already set, because the statuses come per document type.
            LoadItemStatus()

            ' Lot defaults to today's date as year-month-day with hyphens.
            txtPLot.Text = Now().ToString("yyyy-MM-dd")

            System.Windows.Forms.Cursor.Current = Cursors.Default

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' When AccessKey accepts the key, focus moves on to the barcode box.
    ''' </summary>
    Private Sub txtLot_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPLot.KeyPress
        Try
            If AccessKey(e) = True Then
                txtBarcode.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On an accepted scan, Edit SKU is disabled, since that button reloads PO_Item from the
    ''' server. The start log is written at most once, and focus moves to quantity. On a rejected
    ''' scan, the box is cleared for a rescan.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If AccessKey(e) Then
                If Checking_Barcode() Then
                    'checking barcode success
                    btnEditSKU.Enabled = False


                    If Is_Start_Receiving = True Then
                        Dim objBL As New WebReference.Business_Layer
                        objBL.Insert_Log_Start_Receiving(_objBusiness_User, _Order_Index, _Order_No)
                        Is_Start_Receiving = False
                    End If

                    txtQty.Focus()
                Else
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
                System.Windows.Forms.Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Refresh_Qty()
        Try
            ' The Thai label prefix is followed by the Double in its default text form, for
            ' example 12.5.
            Me.lblTotal_Qty.Text = "จน.รวม : " & Current_Total_Qty
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the barcode maps to an SKU that is not already received with the
    ''' selected status and, in PO mode, still has open quantity on a PO line. _Current_SKU is reset
    ''' first, so any rejection leaves no pending scan. Exceptions are rethrown to the key handler.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            _Current_SKU = New DataTable
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim Barcode As String = txtBarcode.Text.Trim
            If Barcode = "" Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If
            Dim objBL As New WebReference.Business_Layer
            Dim ds As New DataSet
            Dim dt As New DataTable
            Dim SKU_Index As String = ""
            Dim dRow() As DataRow

            ' The lookup sends the untrimmed text, although the blank check above used the trimmed
            ' value.
            ds = objBL.GetSKU_By_Barcode(objBusiness_User, txtBarcode.Text)
            dt = ds.Tables(0)
            If dt.Rows.Count = 0 Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูล Barcode สินค้านี้ ในระบบ " & vbCrLf & " กรุณาป้อนข้อมูล รหัสสินค้า เพื่อ Update ข้อมูล Barcode")

                ' An unknown barcode opens SKU maintenance so the user can map it. The method
                ' still returns False, so the barcode must be scanned again afterwards.
                Dim form As New LP_frmSKU_Main
                form.objBusiness_User = objBusiness_User
                form.ShowDialog()
                form.Dispose()
                txtBarcode.Text = ""
                txtBarcode.Focus()

                Return False
            Else
                ' Only the first matching SKU row is used.
                SKU_Index = dt.Rows(0)("SKU_Index").ToString
                ' Duplicates are judged on SKU plus the status in the combo. For example, SKU A
                ' received as status S1 is refused again as S1 but accepted once the combo shows
                ' S2.
                If Total_Receipt_Item.Select("SKU_Index = '" & SKU_Index & "' and ItemStatus_Index ='" & cboItemStatus.SelectedValue & "'").Length > 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่สามารถรับสินค้า ซ้ำกัน ในใบรับเดียวกันได้")
                    Return False
                End If
            End If

            ' Two separate checks give two messages. The first asks whether the SKU is on the PO
            ' at all. The second asks whether any line is still open; with Total_Qty 10 and
            ' Total_Received_Qty 10, the second fails.
            If Me.IsUseRef_PO Then
                dRow = PO_Item.Select("sku_index = '" & SKU_Index & "'")
                If dRow.Length = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบรายการสินค้านี้ใน PO. หรือ รายการนี้เป็นสินค้าใหม่")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Return False
                End If
                dRow = PO_Item.Select("SKU_Index = '" & SKU_Index & "' AND Total_Received_Qty < Total_Qty ")
                If dRow.Length = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่สามารถรับสินค้าเกินจำนวน PO ได้")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Return False
                End If
                ' A blank Qty_Per_Pallet on the PO line is set to 0 in memory.
                If dRow(0)("Qty_Per_Pallet").ToString = "" Then
                    dRow(0)("Qty_Per_Pallet") = 0
                End If

                txtSKU_ID.Text = dRow(0)("SKU_ID").ToString
                txtSKU_ID.Tag = SKU_Index
                ' The lookup table is kept, not the PO row; AddItem selects the open PO line
                ' again.
                _Current_SKU = ds.Tables(0)
            Else
                _Current_SKU = ds.Tables(0)
                If _Current_SKU.Rows.Count = 0 Then
                    Return False
                End If
                If _Current_SKU.Rows(0)("Qty_Per_Pallet").ToString = "" Then
                    _Current_SKU.Rows(0)("Qty_Per_Pallet") = 0
                End If
                txtSKU_ID.Text = _Current_SKU.Rows(0)("SKU_ID").ToString
            End If

            System.Windows.Forms.Cursor.Current = Cursors.Default
            txtQty.Focus()
            Return True
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Expects a pending scan and a numeric quantity, both checked by txtQty_KeyPress. In PO mode,
    ''' the line's values come from the first open PO row for the SKU, and that row's received
    ''' counters go up. Otherwise the values come from the barcode lookup row. Exceptions are
    ''' rethrown to the caller.
    ''' </summary>
    Private Sub AddItem()
        Try
            Dim dt As DataTable = Current_Receipt_Item
            Dim drNew As DataRow
            Dim dRow() As DataRow
            If IsUseRef_PO Then
                dRow = PO_Item.Select("Total_Received_Qty < Total_Qty AND SKU_Index = '" & _Current_SKU.Rows(0)("SKU_Index").ToString & "'")
                ' The quantity text is added to the column value by late-bound conversion. With
                ' Total_Received_Qty 8 and Total_Qty 10, entering 3 gives 11 and is refused.
                ' Entering 2 gives 10 and is accepted, and that PO line then drops out of the
                ' open-line filter.
                If dRow(0)("Total_Received_Qty") + txtQty.Text > dRow(0)("Total_Qty") Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่สามารถรับสินค้าเกินจำนวนได้" & " (ไม่เกิน " & dRow(0)("Total_Qty") & ")")
                    txtQty.Text = ""
                    txtQty.Focus()
                    Exit Sub
                Else
                    dRow(0)("Total_Received_Qty") = dRow(0)("Total_Received_Qty") + txtQty.Text
                    dRow(0)("Received_Qty") = dRow(0)("Received_Qty") + txtQty.Text
                End If
            Else
                ' A filter of 1=1 selects every row, so dRow(0) is the lookup row.
                dRow = _Current_SKU.Select("1=1")
            End If
            drNew = dt.NewRow()
            drNew("DUP") = ""
            ' No is the row count before the insert, plus one, and the row goes in at the top. The
            ' third line therefore gets No 3 and sits at index 0.
            drNew("No") = dt.Rows.Count + 1
            drNew("Order_Index") = Order_Index
            drNew("Order_No") = Order_No
            drNew("Order_Date") = Order_Date
            drNew("Order_Time") = Order_Time

            drNew("SKU_Index") = dRow(0)("SKU_Index").ToString
            drNew("SKU_ID") = dRow(0)("SKU_ID").ToString
            drNew("Package_Index") = dRow(0)("Package_Index").ToString
            drNew("Weight") = dRow(0)("Weight").ToString
            drNew("Volume") = dRow(0)("Volume").ToString
            drNew("Barcode") = txtBarcode.Text.Trim
            drNew("SN") = ""
            drNew("DO_No") = DO_No
            drNew("PO_No") = PO_No
            ' PO lines carry the PO keys, references and warehouse code. Other lines leave them
            ' blank and put SO_No in Str1.
            If IsUseRef_PO Then
                drNew("PO_Index") = dRow(0)("PurchaseOrder_Index").ToString
                drNew("POItem_Index") = dRow(0)("PurchaseOrderItem_Index").ToString
                drNew("Str1") = dRow(0)("Ref_No1").ToString
                drNew("Str2") = dRow(0)("Ref_No2").ToString
                drNew("Str4") = dRow(0)("WareHouse_Code").ToString
            Else
                drNew("PO_Index") = ""
                drNew("POItem_Index") = ""
                drNew("Str1") = Me.SO_No.Trim
                drNew("Str2") = ""
                drNew("Str4") = ""
            End If

            drNew("Supplier_Index") = Supplier_Index
            drNew("Customer_Index") = Customer_Index
            drNew("DocumentType_Index") = DocumentType_Index

            drNew("Plot") = txtPLot.Text.Trim
            drNew("Qty") = txtQty.Text.ToString
            drNew("ItemStatus_Index") = cboItemStatus.SelectedValue
            drNew("ItemStatus_Des") = cboItemStatus.Text

            ' Newest first. btnDelete reads rows by grid CurrentRowIndex, which relies on the grid
            ' showing rows in table order.
            dt.Rows.InsertAt(drNew, 0)

            dt = Nothing

            Dim drSave As DataRow = Total_Receipt_Item.NewRow
            ' A positional copy of the values into the second table, whose columns must match
            ' Current_Receipt_Item in order.
            drSave.ItemArray = CType(drNew.ItemArray.Clone, Object())
            Total_Receipt_Item.Rows.InsertAt(drSave, 0)

            ' Uses the same text that was stored as Qty, so the total stays equal to the sum of
            ' the grid's Qty values.
            Current_Total_Qty = Current_Total_Qty + CDbl(txtQty.Text.ToString())
            Refresh_Qty()

            ' Points the grid's first table style at this table's name so its column layout
            ' applies.
            grdReceipt_Item.TableStyles(0).MappingName = Current_Receipt_Item.TableName
            grdReceipt_Item.DataSource = Current_Receipt_Item
            txtBarcode.Text = ""
            txtSKU_ID.Text = ""
            txtQty.Text = ""
            ' Clears the pending scan, so every line needs its own barcode.
            _Current_SKU = New DataTable
            txtBarcode.Focus()
            grdReceipt_Item.CurrentRowIndex = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the running total is above zero. The grid table is wrapped in a new DataSet
    ''' for the web service. A DataTable can belong to only one DataSet, so it is removed again in
    ''' Finally even when the call throws.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If Current_Total_Qty > 0 Then
                Dim IsUpdateQty As Boolean
                IsUpdateQty = 0

                Dim objBL As New WebReference.Business_Layer
                Dim dt As New DataTable
                ' The same object as the grid source, kept so Finally can remove it from the
                ' DataSet.
                dt = grdReceipt_Item.DataSource

                Dim ds As New DataSet
                ds.Tables.Add(grdReceipt_Item.DataSource)

                Try
                    objBL.InsertOrderItem_Sharp(_objBusiness_User, ds, True, False)
                Finally
                    ds.Tables.Remove(dt)
                End Try

                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("คุณได้รับสินค้าเรียบร้อยแล้ว" & vbCrLf & " ตามเลขที่เอกสาร " & Order_No)
                ' Clears only the grid rows before closing. Total_Receipt_Item keeps its rows for
                ' the caller.
                Current_Receipt_Item.Rows.Clear()
                btnEditSKU.Enabled = True

                Close()
            Else
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาทำรายการก่อนการบันทึก")
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Undoes one added line after confirmation. It lowers the PO line counters, drops one matching
    ''' copy from Total_Receipt_Item, removes the grid row and lowers the total. All values are read
    ''' from the selected row before it is removed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.grdReceipt_Item.CurrentRowIndex >= 0 Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgConfirm.SetMessage("ท่านต้องการลบข้อมูลรายการนี้ ใช่หรือไม่")
                If _MsgConfirm.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then

                    Dim POItem_Index As String = ""
                    Dim dt As New DataTable
                    Dim Qty As Double = 0
                    Dim SKU_ID As String = ""
                    dt = grdReceipt_Item.DataSource

                    POItem_Index = dt.Rows(grdReceipt_Item.CurrentRowIndex)("POItem_Index").ToString
                    Qty = CDbl(dt.Rows(grdReceipt_Item.CurrentRowIndex)("Qty").ToString)
                    SKU_ID = dt.Rows(grdReceipt_Item.CurrentRowIndex)("SKU_ID").ToString

                    Dim dRow() As DataRow
                    If Me.IsUseRef_PO Then
                        ' The PO line is found by POItem_Index. The <= filter also matches a fully
                        ' received line, which is the usual case after its last line was added.
                        dRow = PO_Item.Select("Total_Received_Qty <= Total_Qty AND PurchaseOrderItem_Index = '" & POItem_Index & "'")
                        dRow(0)("Received_Qty") = dRow(0)("Received_Qty") - Qty
                        dRow(0)("Total_Received_Qty") = dRow(0)("Total_Received_Qty") - Qty

                    End If

                    ' Removes one row with this SKU_ID and item status.
                    dRow = Total_Receipt_Item.Select("SKU_ID = '" & SKU_ID & "' AND ItemStatus_Index = '" & dt.Rows(grdReceipt_Item.CurrentRowIndex)("ItemStatus_Index").ToString & "'")
                    For Each dr As DataRow In dRow
                        Total_Receipt_Item.Rows.Remove(dr)
                        Exit For
                    Next

                    ' The same index used to read POItem_Index, Qty and SKU_ID above, so the
                    ' removed row is the one whose values were subtracted.
                    dt.Rows.RemoveAt(grdReceipt_Item.CurrentRowIndex)

                    ' Keeps the total equal to the remaining grid quantities, which Save checks.
                    Current_Total_Qty = Current_Total_Qty - Qty

                    Refresh_Qty()
                    txtBarcode.Focus()
                End If
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After SKU maintenance closes, PO_Item is reloaded from the server for PO_Index. This
    ''' replaces the in-memory received counters that AddItem and btnDelete changed in this form.
    ''' </summary>
    Private Sub btnEditSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSKU.Click
        Try
            Dim _frm As New LP_frmSKU_Main
            _frm.objBusiness_User = _objBusiness_User
            _frm.ShowDialog()
            _frm.Dispose()

            Dim objBL As WebReference.Business_Layer
            Dim dsPO_Item As New DataSet
            objBL = New WebReference.Business_Layer
            dsPO_Item = objBL.GetPO_Item(_objBusiness_User, PO_Index)
            _PO_Item = dsPO_Item.Tables(0)
            txtBarcode.Focus()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order: a scan must be pending, the text must be numeric and not negative,
    ''' and the text must be under five characters. For example, 12.5 passes and 10000 is refused.
    ''' Zero passes these checks. In PO mode, the quantity must also fit in the open PO quantity
    ''' before AddItem runs.
    ''' </summary>
    Private Sub txtQty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        Try
            If AccessKey(e) Then
                If _Current_SKU.Rows.Count = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                    txtQty.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If
                If Not IsNumeric(txtQty.Text) OrElse CDbl(txtQty.Text) < 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อนจำนวนที่จะรับเป็นตัวเลขเท่านั้น")
                    txtQty.Text = ""
                    txtQty.Focus()
                    Exit Sub
                End If
                If txtQty.Text.Length >= 5 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("จำนวนสินค้ามากเกินไป กรุณาป้อนใหม่อีกครั้ง")
                    txtQty.Text = ""
                    txtQty.Focus()
                    Exit Sub
                End If

                ' The quantity text is placed into the filter expression. With Total_Qty 10 and
                ' Total_Received_Qty 7, a quantity of 3 matches because 10 >= 10, while 4 finds no
                ' row. The select runs in both modes, but its result is only used in PO mode.
                Dim dRow() As DataRow = PO_Item.Select("SKU_Index = '" & _Current_SKU.Rows(0)("SKU_Index").ToString & "' AND Total_Qty >= Total_Received_Qty +" & txtQty.Text)
                If Me.IsUseRef_PO Then
                    If dRow.Length = 0 Then
                        System.Windows.Forms.Cursor.Current = Cursors.Default
                        _MsgAlert.ShowMessage("ไม่สามารถรับสินค้าเกินจำนวน PO ได้")
                        txtQty.Text = ""
                        txtQty.Focus()
                        Exit Sub
                    End If
                End If
                AddItem()
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Opens SKU maintenance. Unlike btnEditSKU, it does not reload PO_Item afterwards.
    ''' </summary>
    Private Sub btnMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMapping.Click
        Try
            Dim _frm As New LP_frmSKU_Main
            _frm.objBusiness_User = _objBusiness_User
            _frm.ShowDialog()
            _frm.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the combo to the receipt statuses for the document type, showing Description and
    ''' holding ItemStatus_Index. A non-empty default status from the service is then preselected.
    ''' Exceptions are rethrown to Load.
    ''' </summary>
    Private Sub LoadItemStatus()
        Try
            Dim dsSKU_Status As New DataSet
            Dim objBL As New WebReference.Business_Layer
            dsSKU_Status = objBL.getItemStatusReceipt_DocumentType(_objBusiness_User, _DocumentType_Index)
            With Me.cboItemStatus
                .DisplayMember = "Description"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dsSKU_Status.Tables(0)
            End With


            Dim DefaultItemStatus As String = ""
            DefaultItemStatus = objBL.getDefaultItemStatusByDocumentType_Index(_objBusiness_User, _DocumentType_Index)
            If DefaultItemStatus <> "" Then
                cboItemStatus.SelectedValue = DefaultItemStatus
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' A scan was checked for duplicates under the old status, so changing the status drops the
    ''' pending scan. The barcode must then be scanned again under the new status.
    ''' </summary>
    Private Sub cboItemStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItemStatus.SelectedIndexChanged
        Try
            txtBarcode.Text = ""
            _Current_SKU = New DataTable
            txtBarcode.Focus()

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message.ToString)
        End Try
    End Sub

#End Region

End Class
