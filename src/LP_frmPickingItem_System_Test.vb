''' <summary>
''' Runs a step-by-step picking screen. A withdraw number, typed in or chosen through
''' frmPickingMain, loads its order lines from the Business_Layer service into _Picking_Data_By_SKU.
''' Each pick is then entered as a barcode, a location checked against the service, and a quantity.
''' Each accepted pick is inserted into Current_Withdraw_Item, a column-only copy of the order table
''' that backs grdWithdrawGroup. The confirm button is enabled once the grid's quantity sum equals
''' the order's total, and confirming posts the picking for Withdraw_Index and resets the screen;
''' each box's key handler moves focus to the next box.
''' </summary>
Public Class LP_frmPickingItem_System_Test

#Region "Member"

    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private _Current_Barcode_Sharp As New DataTable
    Private _Is_Barcode_Sharp As Boolean = False
    Private _IsComplete As Boolean = False
    ''' <summary>
    ''' Service proxy shared by the withdraw, location and barcode-mapping lookups; the confirm
    ''' handler creates its own instance instead.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    Private _Current_SKU_Index As String = ""
    ''' <summary>
    ''' Order lines of the loaded withdraw, with Sku_Id, Barcode1 and Qty_WithLocation per row;
    ''' barcode lookups and quantity limits are all checked against this table.
    ''' </summary>
    Private _Picking_Data_By_SKU As New DataTable
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Set by the location handler together with _Location_Alias, but only the alias is written
    ''' into picked rows.
    ''' </summary>
    Private _Location_Index As String = ""
    Private _Location_Alias As String = ""
    Private _Withdraw_Index As String = ""
    Private _Withdraw_No As String = ""
    ''' <summary>
    ''' Picked rows bound to the grid; created by cloning the order table, so it has the same
    ''' columns and its sums and filters use the same names.
    ''' </summary>
    Private _Current_Withdraw_Item As New DataTable

#End Region

#Region "Public Properties"

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal value As String)
            _Location_Index = value
        End Set
    End Property

    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Index = value
        End Set
    End Property

    Public Property Withdraw_No() As String
        Get
            Return _Withdraw_No
        End Get
        Set(ByVal value As String)
            _Withdraw_No = value
        End Set
    End Property

    Public Property Current_Withdraw_Item() As DataTable
        Get
            Return _Current_Withdraw_Item
        End Get
        Set(ByVal value As DataTable)
            _Current_Withdraw_Item = value
        End Set
    End Property

#End Region

#Region "Control Event"

    Private Sub LP_frmPickingItem_System_Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Call ClearData()

    End Sub

    ''' <summary>
    ''' Asks for confirmation first; only a Yes answer posts the picking, so closing the dialog any
    ''' other way leaves everything unchanged.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try

            System.Windows.Forms.Cursor.Current = Cursors.Default

            _MsgConfirm.SetMessage("คุณต้องการยืนยันการเบิกหรือไม่ ? ")

            If _MsgConfirm.ShowDialog = Windows.Forms.DialogResult.Yes Then

                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                Dim oBL As New WebReference.Business_Layer

                ' Posts the whole withdraw by Withdraw_Index; the grid rows themselves are not
                ' sent by this call.
                Call oBL.UpdatePicking_LP(Me.objBusiness_User, Me.Withdraw_Index)

                System.Windows.Forms.Cursor.Current = Cursors.Default

                _MsgAlert.ShowMessage("ยืนยันการเบิกเรียบร้อยแล้ว")

                ' Clearing drops the order data and the grid binding, so another withdraw number
                ' has to be loaded before picking can continue.
                Call ClearData()
                btnConfirm.Enabled = False

                System.Windows.Forms.Cursor.Current = Cursors.Default

            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the screen to its first step with focus on the withdraw number. Withdraw_No,
    ''' Withdraw_Index and Current_Withdraw_Item keep their old values until the next withdraw is
    ''' loaded.
    ''' </summary>
    Private Sub ClearData()

        txtBarcode.Enabled = True
        txtLocation.Enabled = True
        txtTotal_Qty.Enabled = True
        txtWithdraw_No.Enabled = True

        txtBarcode.Text = ""
        txtSKU_ID.Text = ""
        txtExpect_Qty.Text = ""
        txtTotal_Qty.Text = ""
        txtLocation.Text = ""
        txtTotal_Qty.Text = ""
        txtWithdraw_No.Text = ""

        grdWithdrawGroup.DataSource = Nothing
        btnConfirm.Enabled = False

        ' Replaced with a new empty table rather than cleared, so the table received from the
        ' service is no longer referenced here.
        _Picking_Data_By_SKU = New DataTable

        txtWithdraw_No.Focus()
    End Sub

    ''' <summary>
    ''' Returns True when the grid's picked quantity equals the whole order's quantity across all
    ''' SKUs. For example, an order of 6 plus 4 gives 10, and the result is True only once the grid
    ''' rows also add up to 10.
    ''' </summary>
    Private Function Refresh_QTY() As Boolean

        Try
            Dim Total_of_Order As Double = 0
            Dim Current_Withdraw_Qty As Double
            Dim current_Withdraws As New DataTable
            Current_Withdraw_Qty = 0
            Total_of_Order = _Picking_Data_By_SKU.Compute("SUM(Qty_WithLocation)", "")
            current_Withdraws = grdWithdrawGroup.DataSource
            ' Before the first pick the grid has no DataSource, so the picked sum stays 0 and the
            ' label shows 0.
            If current_Withdraws Is Nothing = False Then
                Current_Withdraw_Qty = current_Withdraws.Compute("SUM(Qty_WithLocation)", "")
            End If
            lblTotal.Text = "รวม : " & Current_Withdraw_Qty
            If Total_of_Order = Current_Withdraw_Qty Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validates the entered quantity against the ordered quantity for the current SKU, then
    ''' inserts a new picked row at the top of the grid and clears the entry fields for the next
    ''' barcode.
    ''' </summary>
    Private Sub AddItem()
        Try
            Dim current_Withdraws As New DataTable


            Dim _SKU_Withdraw_QTY As Double = 0
            Dim Old_Qty As Double = 0
            ' Same table object as Current_Withdraw_Item, so rows inserted through this variable
            ' appear in the grid.
            Dim SKU_Withdraw_QTY As DataTable = Me.Current_Withdraw_Item

            ' Total ordered for the SKU that Checking_Barcode put into txtSKU_ID.
            _SKU_Withdraw_QTY = _Picking_Data_By_SKU.Compute("SUM(Qty_WithLocation)", "Sku_Id = '" & txtSKU_ID.Text.Trim & "'")

            current_Withdraws = grdWithdrawGroup.DataSource

            If current_Withdraws Is Nothing = False Then
                Dim _CheckCurrent_Withdraws() As DataRow

                _CheckCurrent_Withdraws = current_Withdraws.Select("Sku_Id = '" & txtSKU_ID.Text.Trim & "'")

                If _CheckCurrent_Withdraws.Length > 0 Then
                    ' Quantity already picked for this SKU; separate picks of the same SKU stay as
                    ' separate rows, so they are summed here.
                    Old_Qty = current_Withdraws.Compute("SUM(Qty_WithLocation)", "Sku_Id = '" & txtSKU_ID.Text.Trim & "'")
                End If

                ' With 10 ordered and 6 already picked, entering 5 gives 11 > 10 and is rejected,
                ' while entering 4 gives exactly 10 and passes. A non-numeric entry makes CDbl
                ' throw, and the key handler shows that exception.
                If CDbl(txtTotal_Qty.Text.Trim) + Old_Qty > _SKU_Withdraw_QTY Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("จำนวนที่เบิกมากกว่าจำนวนที่สั่งจริง กรุณาตรวจสอบอีกครั้ง")
                    'เซ็ทค่าให้เป็นค่าว่าง

                    txtTotal_Qty.Text = ""
                    txtTotal_Qty.Focus()
                    Return
                End If
            End If
            ' When the grid has no DataSource yet, Old_Qty is 0 and this is the only limit: with
            ' 10 ordered, entering 12 is rejected and 10 is accepted.
            If _SKU_Withdraw_QTY + Old_Qty < CDbl(txtTotal_Qty.Text.Trim) Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("จำนวนที่เบิกมากกว่าจำนวนที่สั่งจริง กรุณาตรวจสอบอีกครั้ง")

                'เซ็ทค่าให้เป็นค่าว่าง

                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
                Return
            End If

            Dim _dr As DataRow
            Dim _Check_SKU_ID() As DataRow
            _Check_SKU_ID = _Picking_Data_By_SKU.Select("Sku_Id = '" & txtSKU_ID.Text.Trim & "'")


            ' A row is added only when the SKU exists in the order data; otherwise nothing is
            ' inserted but the fields are still cleared below.
            If _Check_SKU_ID.Length > 0 Then 'ถ้ามี SKU_ID นี้ใน _Picking_Data_By_SKU

                _dr = SKU_Withdraw_QTY.NewRow

                _dr("Withdraw_No") = Withdraw_No
                _dr("Withdraw_Index") = Withdraw_Index
                _dr("Location_Alias") = _Location_Alias
                _dr("Sku_Id") = txtSKU_ID.Text.Trim
                _dr("Sku_Des") = _Check_SKU_ID(0).Item("Sku_Des")
                _dr("StaDes") = _Check_SKU_ID(0).Item("StaDes")
                _dr("Sku_Index") = _Check_SKU_ID(0).Item("Sku_Index")
                _dr("Barcode1") = _Check_SKU_ID(0).Item("Barcode1")
                _dr("Qty_WithLocation") = CDbl(txtTotal_Qty.Text.Trim)

                ' Inserting at position 0 puts the newest pick first, which is the row selected
                ' again at the end of this method.
                SKU_Withdraw_QTY.Rows.InsertAt(_dr, 0)

            End If
            ' Only drops the local reference; the table stays alive through Current_Withdraw_Item.
            SKU_Withdraw_QTY = Nothing

            ' The grid applies its first table style only when MappingName matches the bound
            ' table's name, so it is set before binding.
            grdWithdrawGroup.TableStyles.Item(0).MappingName = Current_Withdraw_Item.TableName
            grdWithdrawGroup.DataSource = Current_Withdraw_Item


            txtSKU_ID.Text = ""
            txtTotal_Qty.Text = ""
            txtLocation.Text = ""
            txtBarcode.Text = ""

            txtBarcode.Focus()

            grdWithdrawGroup.CurrentRowIndex = 0

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Compares the entered quantity with Qty_WithLocation of the first order row for the SKU. On
    ''' failure it alerts, clears the quantity and returns False.
    ''' </summary>
    Private Function Checking_Qty() As Boolean
        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim _Check_SKU_ID() As DataRow
            _Check_SKU_ID = _Picking_Data_By_SKU.Select("Sku_Id = '" & txtSKU_ID.Text.Trim & "'")

            'ตรวจสอบจำนวนที่ต้องการเบิก ว่าเกิน จำนวนที่สั่งจริง หรือไม่
            If CDbl(txtTotal_Qty.Text.Trim) > CDbl(_Check_SKU_ID(0).Item("Qty_WithLocation").ToString) Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("จำนวนที่ต้องการเบิกเกินจำนวนที่สั่ง")

                'เซ็ทค่าให้เป็นค่าว่าง
                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
                Return False

            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Resolves the scanned barcode to a SKU by matching Barcode1 in the order data and writes that
    ''' Sku_Id into txtSKU_ID. AddItem later relies on that value.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim _Barcode As String = txtBarcode.Text.Trim
            'ตรวจสอบ บาร์โคต ที่เข้ามา
            If _Barcode = "" Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")

                'เซ็ทค่าให้เป็นค่าว่าง
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If

            Dim _Check_SKU() As DataRow
            _Check_SKU = _Picking_Data_By_SKU.Select("Barcode1 = '" & _Barcode & "'")

            If _Check_SKU.Length = 0 Then
                System.Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบสินค้าในใบเบิกนี้กรุณาตรวจสอบอีกครั้ง")

                'เซ็ทค่าให้เป็นค่าว่าง
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False

            Else 'ถ้าเป็น SKU เดียว
                ' If several order rows share the barcode, the first row's Sku_Id is used.
                txtSKU_ID.Text = _Check_SKU(0).Item("Sku_Id").ToString

            End If

            Return True

        Catch ex As Exception
            Throw ex
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Loads a withdraw by its number. The first row supplies Withdraw_No and Withdraw_Index, the
    ''' whole table becomes the order data, and the picked table starts empty.
    ''' </summary>
    Private Sub txtWithdraw_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWithdraw_No.KeyPress

        If ModFunction.AccessKey(e) Then

            Try

                Dim _Item_Type As New DataTable
                Dim _Data_Set As New DataSet

                _Data_Set = _oBL.GetWithdrawItem_GROUP_LP(Me.objBusiness_User, txtWithdraw_No.Text.Trim)
                _Item_Type = _Data_Set.Tables(0)

                ' An unknown number clears the box and keeps focus there, leaving the previous
                ' order data in place.
                If _Item_Type.Rows.Count = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Return
                End If

                Me.Withdraw_No = _Item_Type.Rows(0).Item("Withdraw_No").ToString

                Me.Withdraw_Index = _Item_Type.Rows(0).Item("Withdraw_Index").ToString

                _Picking_Data_By_SKU = _Item_Type

                ' Clone copies only the columns, so picking starts from an empty table shaped like
                ' the order lines.
                Me.Current_Withdraw_Item = _Picking_Data_By_SKU.Clone
                ' Unbinding the grid makes Refresh_QTY and AddItem treat the new withdraw as
                ' having nothing picked yet.
                grdWithdrawGroup.DataSource = Nothing
                btnConfirm.Enabled = False

                txtBarcode.Focus()

                System.Windows.Forms.Cursor.Current = Cursors.Default

            Catch ex As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message.ToString)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' On a valid barcode, focus moves on to the location box; on failure Checking_Barcode has
    ''' already reset the barcode box.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        If ModFunction.AccessKey(e) Then
            Try

                If Checking_Barcode() = False Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    Return
                End If

                System.Windows.Forms.Cursor.Current = Cursors.Default
                txtLocation.Focus()

            Catch ex As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Looks up the entered location through the service and stores its alias and index for the
    ''' next pick. An empty entry or an unknown location keeps focus in the box.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If ModFunction.AccessKey(e) Then
            Try

                Dim _Data_Set As DataSet = New DataSet
                Dim _Item_Type As New DataTable

                If txtLocation.Text.Trim = "" Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน ตำแหน่งที่ต้องการเบิกสินค้า")
                    txtLocation.Text = ""
                    txtLocation.Focus()
                    Return
                End If

                _Data_Set = _oBL.GetLocation_Alias(_objBusiness_User, txtLocation.Text.Trim)
                _Item_Type = _Data_Set.Tables(0)

                If _Item_Type.Rows.Count = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบตำแหน่งจัดเก็บในระบบ กรุณาตรวจสอบอีกครั้ง")
                    txtLocation.Text = ""
                    txtLocation.Focus()
                    Return
                Else
                    ' The typed text is replaced with the alias returned by the service, and that
                    ' alias is what AddItem writes into the picked row.
                    txtLocation.Text = _Item_Type.Rows(0).Item("Location_Alias").ToString
                    _Location_Alias = _Item_Type.Rows(0).Item("Location_Alias").ToString
                    _Location_Index = _Item_Type.Rows(0).Item("Location_Index").ToString
                End If

                txtTotal_Qty.Focus()

                System.Windows.Forms.Cursor.Current = Cursors.Default

            Catch ex As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds the pick, then recomputes totals. Refresh_QTY also runs when AddItem rejects the
    ''' quantity, but then the sums are unchanged.
    ''' </summary>
    Private Sub txtTotal_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress

        If ModFunction.AccessKey(e) Then

            Try

                Call AddItem()

                ' Only enables the button; a mismatch does not disable it here.
                If Refresh_QTY() = True Then
                    btnConfirm.Enabled = True
                End If

                System.Windows.Forms.Cursor.Current = Cursors.Default

            Catch ex As Exception
                System.Windows.Forms.Cursor.Current = Cursors.Default
                MsgBox(ex.Message.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Lets the user choose a withdraw in frmPickingMain, then loads it the same way as typing its
    ''' number.
    ''' </summary>
    Private Sub btnSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSO.Click
        Try

            Dim _Remaining_Withdraw As New frmPickingMain

            _Remaining_Withdraw.objBusiness_User = objBusiness_User

            _Remaining_Withdraw.ShowDialog()
            ' Read after the dialog closes and before Dispose, so the selection is captured while
            ' the form still exists.
            Dim strWithdraw_No As String = _Remaining_Withdraw.Withdraw_No
            _Remaining_Withdraw.Dispose()

            ' An empty result means nothing was chosen, and the screen is left unchanged.
            If strWithdraw_No <> "" Then
                txtWithdraw_No.Text = strWithdraw_No

                Dim _Item_Type As New DataTable
                Dim _Data_Set As New DataSet

                _Data_Set = _oBL.GetWithdrawItem_GROUP_LP(Me.objBusiness_User, txtWithdraw_No.Text.Trim)
                _Item_Type = _Data_Set.Tables(0)

                If _Item_Type.Rows.Count = 0 Then
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Return
                End If

                Me.Withdraw_No = _Item_Type.Rows(0).Item("Withdraw_No").ToString

                Me.Withdraw_Index = _Item_Type.Rows(0).Item("Withdraw_Index").ToString

                _Picking_Data_By_SKU = _Item_Type

                Me.Current_Withdraw_Item = _Picking_Data_By_SKU.Clone
                grdWithdrawGroup.DataSource = Nothing
                btnConfirm.Enabled = False

                txtBarcode.Focus()

                System.Windows.Forms.Cursor.Current = Cursors.Default
            End If

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the barcode mapping form, then clears the barcode box so the next scan starts fresh.
    ''' The order data is not reloaded here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim _Frm As New LP_frmMapping_Barcode_LP
            _Frm.objBusiness_User = _objBusiness_User
            _Frm.ShowDialog()
            _Frm.Dispose()
            txtBarcode.Text = ""
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the per-withdraw barcode mapping form, then reloads the withdraw by the number in the
    ''' box. It copies each SKU's Barcode1 into the order data so that newly mapped barcodes are
    ''' found by Checking_Barcode.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim _Frm As New LP_frmMapBarByPicking
            _Frm.objBusiness_User = _objBusiness_User
            _Frm.Withdraw_Index = _Withdraw_Index
            _Frm.ShowDialog()
            _Frm.Dispose()
            Dim _Withdraw_data_LP As New DataTable
            Dim _Data_Set As New DataSet
            _Data_Set = _oBL.GetWithdrawItem_GROUP_LP(Me.objBusiness_User, txtWithdraw_No.Text.Trim)
            _Withdraw_data_LP = _Data_Set.Tables(0)
            If _Withdraw_data_LP.Rows.Count > 0 Then
                Dim _data_of_picking As New DataTable
                _data_of_picking = _Picking_Data_By_SKU
                If _data_of_picking Is Nothing = False Then
                    For Each _DR As DataRow In _data_of_picking.Rows
                        Dim dr() As DataRow
                        ' Matching is by SKU, and only the first reloaded row for each SKU
                        ' supplies the barcode.
                        dr = _Withdraw_data_LP.Select("SKU_ID = '" & _DR.Item("SKU_ID").ToString & "'")
                        If dr.Length > 0 Then
                            _DR.Item("Barcode1") = dr(0).Item("Barcode1").ToString
                            ' Commits the barcode change, so the order rows are not left marked as
                            ' modified.
                            _data_of_picking.AcceptChanges()
                        End If
                    Next
                End If
            End If

            txtBarcode.Text = ""
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

#End Region

End Class
