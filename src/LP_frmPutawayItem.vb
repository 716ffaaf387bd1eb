''' <summary>
''' Drives a putaway screen for one order. A scanned barcode is resolved to a SKU, that SKU's
''' item-status rows for the order are bound to cboItemStatus, and choosing a status fills the SKU
''' details, a suggested location and a default quantity. Entering a location then rechecks the
''' remaining quantity on the server, validates the quantity and the location, asks for
''' confirmations and saves through SavePutaway_LP. The caller must set objBusiness_User,
''' Order_Index, Order_No and Ref_No1 before showing the form, because the service calls and the
''' header fields use them. _Remain_Qty, _TmpOrder_Index and _TmpSku_Index carry state from the
''' barcode and status steps to the quantity and location steps, and btnClear_Click resets the
''' screen after each save or abort.
''' </summary>
Public Class LP_frmPutawayItem
    ''' <summary>
    ''' One alert dialog and one confirm dialog are reused for every message the form shows.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Every lookup and the save go through this service proxy, except the location suggestions,
    ''' for which the status-change handler creates its own instance.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    ''' <summary>
    ''' Order and SKU captured when the status combo is bound, so the location step re-queries the
    ''' item that was bound, not whatever is on screen.
    ''' </summary>
    Private _TmpSku_Index As String = ""
    Private _TmpOrder_Index As String = ""

    ''' <summary>
    ''' Session passed as the first argument of each service call and handed on to child forms.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session

    Private _Sku_Index As String = ""

    ''' <summary>
    ''' Read only by btnMapping_Click to preset the mapping form.
    ''' </summary>
    Private _Sku_Id As String = ""

    Private _Order_Index As String

    Private _Order_No As String

    Private _Ref_No1 As String

    ''' <summary>
    ''' Outstanding quantity for the selected status (Total_Qty minus Putaway_Qty). It is set when a
    ''' status is selected and reset to 0 by every clear, so CheckQty rejects any quantity until a
    ''' status is chosen.
    ''' </summary>
    Private _Remain_Qty As Double = 0

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    Public Property Sku_ID() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal value As String)
            _Sku_Id = value
        End Set
    End Property
    ''' <summary>
    ''' Order whose remaining lines are queried, saved and checked for completion. It is also passed
    ''' to the SKU form when a barcode is mapped.
    ''' </summary>
    Public Property Order_Index() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property

    Public Property Order_No() As String
        Get
            Return _Order_No
        End Get
        Set(ByVal value As String)
            _Order_No = value
        End Set
    End Property
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal value As String)
            _Ref_No1 = value
        End Set
    End Property
    ''' <summary>
    ''' Only copies Order_No and Ref_No1 into the header boxes, so both must be set before the form
    ''' is shown.
    ''' </summary>
    Private Sub LP_frmPutawayItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.txtOrder_No.Text = Order_No
            Me.txtRef_No1.Text = Ref_No1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resolves the scanned barcode to one SKU row of the order's outstanding putaway, then binds
    ''' that SKU's item statuses. The branch depends on whether no SKU, several SKUs or exactly one
    ''' SKU share the barcode.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try

            If AccessKey(e) = True Then
                If Me.txtBarcode.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อนรหัส Barcode สินค้า")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                Dim oDs As New DataSet
                Dim oDt As New DataTable
                Dim oDt2 As New DataTable
                Dim Bcode As String = Me.txtBarcode.Text.Trim
                oDt2 = _oBL.Checking_Barcode_Dupp(Me.objBusiness_User, Bcode).Tables(0)
                Dim RecCount As Integer = oDt2.Rows.Count
                ' With no match, the user may open LP_frmSKU_Main in ORDER mode with an empty
                ' barcode to map one. Either answer clears the screen, so the barcode must be
                ' scanned again afterwards.
                If RecCount <= 0 Then
                    _MsgConfirm.SetMessage("ไม่พบ Barcode นี้ในฐานข้อมูล" & Chr(13) & Chr(10) & " ท่านต้องการ Mapping Barcode ใหม่ ใช่หรือไม่")
                    Dim rs_dig As DialogResult = _MsgConfirm.ShowDialog()
                    If rs_dig = vbYes Then 'Sku ยังไม่มีการ Mapping Barcode
                        Dim _SKU_Main As New LP_frmSKU_Main
                        _SKU_Main.objBusiness_User = Me._objBusiness_User
                        _SKU_Main.Special_Type = "ORDER"
                        _SKU_Main.Order_Index = Me.Order_Index
                        _SKU_Main.Barcode = ""
                        _SKU_Main.ShowDialog()
                        _SKU_Main.Dispose()
                    End If
                    btnClear_Click(sender, e)
                    Exit Sub
                ElseIf RecCount > 1 Then

                    ' Builds a parenthesised, quoted list for the query; for example, SKU indexes
                    ' A1 and B2 give ('A1','B2').
                    Dim Sku_Index_List As String
                    Sku_Index_List = "("
                    For i As Integer = 0 To oDt2.Rows.Count - 1
                        If i = 0 Then
                            Sku_Index_List = Sku_Index_List & "'" & oDt2.Rows(i).Item("Sku_Index").ToString & "'"
                        Else
                            Sku_Index_List = Sku_Index_List & ",'" & oDt2.Rows(i).Item("Sku_Index").ToString & "'"
                        End If
                    Next
                    Sku_Index_List = Sku_Index_List & ")"

                    oDs = _oBL.GetPutaway_Remain_MapBarcode_LP(objBusiness_User, Order_Index, Sku_Index_List)
                    oDt = oDs.Tables(0)
                    ' The user picks one of the remaining lines in LP_frmPutawayItem_Select. An
                    ' empty odtSelect clears the screen; otherwise its first row decides the SKU
                    ' below.
                    Dim objfrmPickup_Select As New LP_frmPutawayItem_Select
                    objfrmPickup_Select.Order_No = Order_No
                    objfrmPickup_Select.odtPutaway = oDt
                    objfrmPickup_Select.ShowDialog()
                    objfrmPickup_Select.Dispose()
                    If objfrmPickup_Select.odtSelect.Rows.Count = 0 Then
                        btnClear_Click(sender, e)
                        Exit Sub
                    Else
                        oDt = objfrmPickup_Select.odtSelect
                    End If
                Else

                    ' A single match is wrapped the same way, e.g. ('A1'). No remaining rows means
                    ' that SKU is already fully put away.
                    oDs = _oBL.GetPutaway_Remain_MapBarcode_LP(objBusiness_User, Order_Index, "('" & oDt2.Rows(0).Item("sku_Index").ToString & "')")
                    oDt = oDs.Tables(0)
                    If oDt.Rows.Count <= 0 Then
                        _MsgAlert.ShowMessage("รายการสินค้านี้ จัดเก็บเรียบร้อยแล้ว")
                        btnClear_Click(sender, e)
                        Exit Sub
                    End If
                End If

                Dim ds As New DataSet
                Dim dt As New DataTable

                ' Only the first row of oDt is used, whichever branch filled it.
                ds = _oBL.GetPutaway_Remain_ItemStatus_LP(Me.objBusiness_User, Order_Index, oDt.Rows(0).Item("SKU_Index").ToString)

                _TmpOrder_Index = Order_Index
                _TmpSku_Index = oDt.Rows(0).Item("SKU_Index").ToString
                ' DisplayMember and ValueMember are set before DataSource so the binding uses
                ' them. Binding raises SelectedIndexChanged, which fills the SKU fields, the
                ' suggested location and the default quantity.
                Me.cboItemStatus.DisplayMember = "ItemStatus_Des"
                Me.cboItemStatus.ValueMember = "ItemStatus_Index"
                Me.cboItemStatus.DataSource = ds.Tables(0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quantity box moves focus to the location box only when CheckQty passes;
    ''' otherwise the box is emptied for re-entry.
    ''' </summary>
    Private Sub txtTotal_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress
        Try

            If AccessKey(e) = True Then
                If Me.CheckQty() = False Then
                    Me.txtTotal_Qty.Text = ""
                    Me.txtTotal_Qty.Focus()
                    Exit Sub
                End If
                Me.txtLocation_Alias.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts only a whole, positive number no greater than _Remain_Qty. For example, with
    ''' _Remain_Qty 40, "12.5" fails the decimal check, "0" fails the positive check, "45" fails the
    ''' limit and "40" passes. Exceptions are rethrown to the calling handler, which shows them.
    ''' </summary>
    Private Function CheckQty() As Boolean
        Try
            If Not IsNumeric(Me.txtTotal_Qty.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนที่จะจัดเก็บเป็นตัวเลขเท่านั้น")
                Return False
            End If

            Dim tmpQty As String = Me.txtTotal_Qty.Text.Trim
            ' A decimal point splits the text into more than one part, which is how fractional
            ' input is detected.
            Dim arr_tmpQty() As String = tmpQty.Split(".")
            If arr_tmpQty.Length > 1 Then
                _MsgAlert.ShowMessage("ไม่สามารถป้อนจำนวนเป็นทศนิยมได้")
                Me.txtTotal_Qty.Text = ""
                Me.txtTotal_Qty.Focus()
                Return False
            End If

            If CType(Me.txtTotal_Qty.Text, Double) <= 0 Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนที่จะจัดเก็บมากกว่า 0")
                Return False
            End If

            'Check Full Pallet
            If CType(Me.txtTotal_Qty.Text, Double) > _Remain_Qty Then
                _MsgAlert.ShowMessage("ไม่สามารถป้อนจำนวนจัดเก็บมากกว่ายอดค้างจัดเก็บได้ (" & _Remain_Qty & ")")
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Final step: re-reads the item's status rows from the server, checks the typed quantity
    ''' against the fresh remainder, then validates the barcode, quantity and location, asks for
    ''' confirmations, saves, clears the screen and closes the form once the order is complete.
    ''' </summary>
    Private Sub txtLocation_Alias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation_Alias.KeyPress
        Try

            If AccessKey(e) = True Then

                Windows.Forms.Cursor.Current = Cursors.WaitCursor

                Dim ods2 As DataSet
                ' Uses the order and SKU captured when the combo was bound, so the remainder
                ' includes putaways saved since then.
                ods2 = _oBL.GetPutaway_Remain_ItemStatus_LP(Me.objBusiness_User, _TmpOrder_Index, _TmpSku_Index)
                If ods2.Tables(0).Rows.Count = 0 Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่สามารถบันทึกได้")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                Dim tmpTotal_Qty As Double = 0
                Dim tmpPutaway_Qty As Double = 0
                ' Takes the totals of the status selected in the combo. If several rows match, the
                ' last one wins; if none match, both stay 0 and the item is treated as fully put
                ' away.
                For Each tmpRow As DataRow In ods2.Tables(0).Select("ItemStatus_Index = '" & Me.cboItemStatus.SelectedValue & "'")
                    tmpTotal_Qty = tmpRow.Item("Total_Qty")
                    tmpPutaway_Qty = tmpRow.Item("Putaway_Qty")
                Next
                Dim tmpRemain As Double = 0.0
                tmpRemain = tmpTotal_Qty - tmpPutaway_Qty
                If tmpRemain = 0 Then
                    _MsgAlert.ShowMessage("รายการสินค้านี้ จัดเก็บเรียบร้อยแล้ว  (" & tmpPutaway_Qty & "/" & tmpTotal_Qty & ")")

                    btnClear_Click(sender, e)

                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub

                ElseIf IsNumeric(Me.txtTotal_Qty.Text) AndAlso CType(Me.txtTotal_Qty.Text, Double) > tmpRemain Then
                    ' Reached when the typed quantity exceeds the fresh remainder. For example,
                    ' Total 100 and Putaway 70 leave 30, so typing 40 reports 30 and refreshes the
                    ' label to 70/100 for the user to correct.
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("มีการรับบางส่วน สามารถรับได้  " & tmpRemain & " ")
                    Me.lblPutaway_Remain.Text = tmpPutaway_Qty & "/" & tmpTotal_Qty
                    Me.txtTotal_Qty.Focus()
                    Exit Sub
                End If

                ' A barcode box emptied after scanning resets the whole entry instead of saving.
                If Me.txtBarcode.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อนรหัส Barcode สินค้า")
                    Me.txtSKU_ID.Text = ""
                    Me.txtSKU_Name.Text = ""
                    Me.cboItemStatus.DataSource = Nothing
                    Me.txtTotal_Qty.Text = ""
                    Me.txtSugguest_Location.Text = ""
                    Me.txtLocation_Alias.Text = ""
                    Me.lblPutaway_Remain.Text = "0/0"
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    _Remain_Qty = 0
                    Exit Sub
                End If

                ' CheckQty still compares with the _Remain_Qty set when the status was selected,
                ' in addition to the server remainder checked above.
                If Me.CheckQty() = False Then Exit Sub
                If Me.txtLocation_Alias.Text.Trim = "" Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อนตำแหน่งจัดเก็บ ")
                    Me.txtLocation_Alias.Text = ""
                    Me.txtLocation_Alias.Focus()
                    Exit Sub
                End If

                Windows.Forms.Cursor.Current = Cursors.WaitCursor

                Dim ds As New DataSet
                Dim dt As New DataTable

                ' Apostrophes are doubled before the alias is passed on, so a quote in the text
                ' stays part of the value.
                ds = _oBL.GetPutawayLocation(Me.objBusiness_User, Me.txtLocation_Alias.Text.Trim.Replace("'", "''"))
                dt = ds.Tables(0)

                Dim xLocation As String = ""
                Dim SugguestLocation As String = ""
                If dt.Rows.Count = 0 Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบตำแหน่งจัดเก็บนี้ในฐานข้อมูล")
                    Me.txtLocation_Alias.Text = ""
                    Me.txtLocation_Alias.Focus()
                    Exit Sub
                End If

                ' The prompt appears only when a non-empty suggestion differs from the entered
                ' alias, ignoring case and surrounding spaces. Answering No clears the location
                ' box.
                If Me.txtLocation_Alias.Text.ToUpper.Trim <> Me.txtSugguest_Location.Text.ToUpper.Trim And Me.txtSugguest_Location.Text.Trim <> "" Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgConfirm.SetMessage("ตำแหน่งจัดเก็บไม่ตรงกับที่ระบบแนะนำไว้ ท่านต้องการทำรายการต่อหรือไม่ ? ")
                    Dim rs_dig As DialogResult = _MsgConfirm.ShowDialog()
                    If rs_dig = vbNo Then
                        Me.txtLocation_Alias.Text = ""
                        Me.txtLocation_Alias.Focus()
                        Exit Sub
                    End If
                End If

                ' Always true here, because an empty result exited above.
                ' LP_frmMsgConfirm_Location must report Result True before anything is saved.
                If dt.Rows.Count > 0 Then
                    Cursor.Current = Cursors.Default
                    Dim _MsgConfirm_Location As New LP_frmMsgConfirm_Location
                    _MsgConfirm_Location.Confirm_Location = Me.txtLocation_Alias.Text.Trim
                    _MsgConfirm_Location.ShowDialog()
                    If _MsgConfirm_Location.Result = False Then
                        Me.txtLocation_Alias.Text = ""
                        Me.txtLocation_Alias.Focus()
                        Exit Sub
                    End If
                    xLocation = dt.Rows(0).Item("Location_Index").ToString

                    ' The suggested alias is resolved to its index as well. If the alias is blank
                    ' or unknown, an empty index is saved.
                    ds = _oBL.GetPutawayLocation(Me.objBusiness_User, Me.txtSugguest_Location.Text.Trim.Replace("'", "''"))
                    dt = ds.Tables(0)
                    If dt.Rows.Count > 0 Then
                        SugguestLocation = dt.Rows(0).Item("Location_Index").ToString
                    End If

                    Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    ' The save reads order, SKU and status from the bound row at the combo's
                    ' selected index, while the quantity comes from the text box.
                    Dim odt2 As New DataTable
                    odt2 = cboItemStatus.DataSource
                    With odt2.Rows(Me.cboItemStatus.SelectedIndex)

                        _oBL.SavePutaway_LP(Me.objBusiness_User, .Item("Order_Index").ToString, .Item("SKU_Index").ToString, .Item("ItemStatus_Index").ToString, SugguestLocation, Me.txtSugguest_Location.Text.Trim, xLocation, Me.txtLocation_Alias.Text, CType(Me.txtTotal_Qty.Text, Double))

                    End With

                    Windows.Forms.Cursor.Current = Cursors.Default

                    _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อยแล้ว")
                    Me.txtSKU_ID.Text = ""
                    Me.txtSKU_Name.Text = ""
                    Me.cboItemStatus.DataSource = Nothing
                    Me.txtTotal_Qty.Text = ""
                    Me.txtSugguest_Location.Text = ""
                    Me.txtLocation_Alias.Text = ""
                    Me.lblPutaway_Remain.Text = "0/0"
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    _Remain_Qty = 0
                End If

                ' Checked after the save path completes; a result of zero or less closes the form.
                If _oBL.CheckPutawayComplete(objBusiness_User, Order_Index) <= 0 Then
                    Me.Close()
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early Exit Sub paths, so the wait cursor is always
            ' reset.
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Resets every entry field, the progress label and _Remain_Qty, and unbinds the combo. It is
    ''' called after saves, aborts and already-completed items, as well as by the Clear button.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Me.txtSKU_ID.Text = ""
        Me.txtSKU_Name.Text = ""
        Me.txtTotal_Qty.Text = ""
        Me.txtSugguest_Location.Text = ""
        Me.txtLocation_Alias.Text = ""
        Me.lblPutaway_Remain.Text = "0/0"
        Me.txtBarcode.Text = ""
        Me.cboItemStatus.DataSource = Nothing
        Me.txtBarcode.Focus()
        _Remain_Qty = 0
    End Sub

    Private Sub cboItemStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    ''' <summary>
    ''' Fills the screen from the selected status row. It stops with a message when the row is fully
    ''' put away; otherwise it sets a suggested location, the SKU details, the progress label,
    ''' _Remain_Qty and a default quantity.
    ''' </summary>
    Private Sub cboItemStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboItemStatus.SelectedIndexChanged
        ' Returns early when the combo is unbound, as it is after btnClear_Click, since there is
        ' no row to read.
        If Me.cboItemStatus.DataSource Is Nothing Then Exit Sub
        Try
            Dim odt2 As New DataTable
            odt2 = cboItemStatus.DataSource
            With odt2.Rows(Me.cboItemStatus.SelectedIndex)

                Me.txtSugguest_Location.Text = ""

                ' The two values are compared as text, so they count as complete only when they
                ' format identically.
                If CType(.Item("Total_Qty").ToString, String) = CType(.Item("Putaway_Qty").ToString, String) Then
                    _MsgAlert.ShowMessage("รายการสินค้านี้ จัดเก็บเรียบร้อยแล้ว  (" & .Item("Putaway_Qty").ToString & "/" & .Item("Total_QTY").ToString & ")")

                    btnClear_Click(sender, e)

                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If


                Dim objBL As New WebReference.Business_Layer
                ' Because the box was just cleared, the last-used location for this SKU and status
                ' is always requested first. AutoPutAway_SingleLocation is tried only when that
                ' request returns an empty string.
                If Me.txtSugguest_Location.Text = "" Then
                    Me.txtSugguest_Location.Text = objBL.SuggestPutAwayLastLoc(objBusiness_User, .Item("SKU_Index").ToString, .Item("ItemStatus_Index").ToString)
                End If

                If Me.txtSugguest_Location.Text = "" Then
                    Dim dsLoc As DataSet
                    dsLoc = New DataSet()
                    Me.txtSugguest_Location.Text = objBL.AutoPutAway_SingleLocation(objBusiness_User, "", .Item("Customer_Index").ToString, .Item("ProductType_Index").ToString, .Item("DocumentType_Index").ToString, "", "", .Item("Putaway_Qty").ToString, 0, 0, False, "", False, "")
                End If

                Me.txtSKU_ID.Text = .Item("SKU_ID").ToString
                Me.txtSKU_Name.Text = .Item("SKU_Name").ToString

                Me.lblPutaway_Remain.Text = .Item("Putaway_Qty").ToString & "/" & .Item("Total_QTY").ToString
                ' Example: Total_Qty 100 and Putaway_Qty 60 give _Remain_Qty 40 and the label
                ' 60/100.
                _Remain_Qty = CInt(.Item("Total_Qty")) - CInt(.Item("Putaway_Qty"))

                ' The default quantity is the pallet size capped at the remainder. With 40
                ' remaining, a pallet of 50 pre-fills 40 and a pallet of 30 pre-fills 30, both
                ' moving focus to the location. A pallet size of 0 leaves the quantity blank for
                ' the user to type.
                If CInt(.Item("Qty_Per_Pallet")) > _Remain_Qty Then
                    Me.txtTotal_Qty.Text = _Remain_Qty
                    Me.txtLocation_Alias.Focus()
                Else
                    If .Item("Qty_Per_Pallet") = 0 Then
                        Me.txtTotal_Qty.Text = ""
                        Me.txtTotal_Qty.Focus()
                    Else
                        Me.txtTotal_Qty.Text = CStr(.Item("Qty_Per_Pallet"))
                        Me.txtLocation_Alias.Focus()
                    End If
                End If
            End With

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens LP_frmBarcodeMapping for _Sku_Id with the current session and disposes it when the
    ''' dialog closes.
    ''' </summary>
    Private Sub btnMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim frmBarcodeMapping As New LP_frmBarcodeMapping
            frmBarcodeMapping.objBusiness_User = Me._objBusiness_User
            frmBarcodeMapping.SKU_ID = Me._Sku_Id
            frmBarcodeMapping.ShowDialog()
            frmBarcodeMapping.Dispose()

        Catch ex As Exception

            _MsgAlert.ShowMessage(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the text while typing. Non-numeric text only shows a message and is kept, decimal
    ''' text is cleared, and any exception is ignored.
    ''' </summary>
    Private Sub txtTotal_Qty_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotal_Qty.KeyUp
        Try
            If Me.txtTotal_Qty.Text.Trim <> "" Then

                If IsNumeric(Me.txtTotal_Qty.Text.Trim) = True Then

                    Dim tmpQty As String = Me.txtTotal_Qty.Text.Trim
                    Dim arr_tmpQty() As String = tmpQty.Split(".")

                    If arr_tmpQty.Length > 1 Then
                        _MsgAlert.ShowMessage("ไม่สามารถป้อนจำนวนเป็นทศนิยมได้")
                        Me.txtTotal_Qty.Text = ""
                        Me.txtTotal_Qty.Focus()
                        Exit Sub
                    End If
                Else
                    _MsgAlert.ShowMessage("กรุณาใส่เป็นตัวเลขเท่านั้น")
                    Exit Sub
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
