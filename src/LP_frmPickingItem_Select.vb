Imports WMS_Mobile_Ixlanor.ModFunction

''' <summary>
''' Picking screen for one withdraw document. The operator picks the document by number or from a
''' list, scans an SKU barcode, then scans a location. Each matching withdraw-item row is posted to
''' the business layer. When every grid row reads "OK.", the form closes and exposes the selected
''' row's Sku_Index.
''' </summary>
Public Class LP_frmPickingItem_Select

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Declare"
    ''' <summary>
    ''' Session passed as the first argument of every business-layer call in this form, so it must
    ''' be assigned before the form loads.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Set together with _Withdraw_No from the first row returned by GetWithdrawItem_GROUP_LP, in
    ''' both txtWithdraw_No_KeyPress and btnSO_Click; later saves, totals and the start-picking log
    ''' all use this pair.
    ''' </summary>
    Private _Withdraw_Index As String = ""
    Private _Withdraw_No As String = ""
    ''' <summary>
    ''' SKU resolved by the last successful barcode scan; ClearData empties it, and Save refuses to
    ''' run while it is empty.
    ''' </summary>
    Private _Current_SKU_Index As String = ""
    ''' <summary>
    ''' Expected quantity summed by txtLocation_KeyPress over the unpicked rows at the scanned
    ''' location.
    ''' </summary>
    Private _Current_Expect_Total_Qty As Double = 0
    Private _Current_Package_Index As String = ""
    Private _SubR As String = ""
    ''' <summary>
    ''' Rows of the barcode lookup limited to the current SKU. Save marks picked rows here with
    ''' status -1, so a second scan of the same location within this SKU is rejected without asking
    ''' the server again.
    ''' </summary>
    Private _Picking_Data_By_SKU As New DataTable
    Private _dtBarcodeSku As New DataTable
    ''' <summary>
    ''' True from Load until the first successful barcode scan, so the start-picking log is written
    ''' once per form instance.
    ''' </summary>
    Private _Is_Start_Picking As Boolean = False
    Private _Sku_Index As String = ""
    Private _strBarcodeSKU As String = ""
    ''' <summary>
    ''' Appended directly after " AND Sku_Index IN " in Loading_Sku, so the caller must set it to a
    ''' complete parenthesised list before the form loads.
    ''' </summary>
    Private _strBarcode1_Sku As String = ""
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private _Current_Barcode_Sharp As New DataTable
    Private _Is_Barcode_Sharp As Boolean = False
    ''' <summary>
    ''' Set when the server reports no remaining pick quantity for the withdraw.
    ''' </summary>
    Private _IsComplete As Boolean = False
    ''' <summary>
    ''' Business-layer proxy shared by every server call in this form.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
#End Region

#Region "Property"
    ''' <summary>
    ''' The caller assigns this before showing the form, because Load already queries with it.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal Value As String)
            _Withdraw_Index = Value
        End Set
    End Property
    Public Property Withdraw_No() As String
        Get
            Return _Withdraw_No
        End Get
        Set(ByVal Value As String)
            _Withdraw_No = Value
        End Set
    End Property
    Public Property SubR() As String
        Get
            Return _SubR
        End Get
        Set(ByVal Value As String)
            _SubR = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the table last loaded by SelectSKUBarcode1.
    ''' </summary>
    Public Property DTBarcodeSku() As DataTable
        Get
            Return _dtBarcodeSku
        End Get
        Set(ByVal Value As DataTable)
            _dtBarcodeSku = Value
        End Set
    End Property
    Public Property Is_Start_Picking() As Boolean
        Get
            Return _Is_Start_Picking
        End Get
        Set(ByVal Value As Boolean)
            _Is_Start_Picking = Value
        End Set
    End Property
    ''' <summary>
    ''' Result read by the caller after the form closes; Select_Item fills it from the current grid
    ''' row.
    ''' </summary>
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Public Property BarcodeSKU() As String
        Get
            Return _strBarcodeSKU
        End Get
        Set(ByVal Value As String)
            _strBarcodeSKU = Value
        End Set
    End Property
    Public Property StrBarcode1_Sku() As String
        Get
            Return _strBarcode1_Sku
        End Get
        Set(ByVal Value As String)
            _strBarcode1_Sku = Value
        End Set
    End Property

#End Region

#Region "Functions"
    ''' <summary>
    ''' Load marks picking as not yet started and fills the grid from Loading_Sku; any failure is
    ''' shown in full text rather than closing the form.
    ''' </summary>
    Private Sub PickingItemNonSN_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtWithdraw_No.Focus()
            Is_Start_Picking = True
            Loading_Sku()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub txtBarcode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        ' AccessKey decides whether this key press triggers processing; when it returns False the
        ' key is left to the text box.
        If AccessKey(e) = False Then Exit Sub
        Try
            If Checking_Barcode() = True Then
                ' Runs after Checking_Barcode has focused the quantity box, so the location box
                ' ends up focused and the next scan is the location.
                txtLocation.Focus()
                If Is_Start_Picking Then
                    Dim obj As New WebReference.Business_Layer
                    _oBL.Insert_Log_Start_Picking(objBusiness_User, _Withdraw_Index, _Withdraw_No)
                    Is_Start_Picking = False
                End If
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves the scanned barcode to an SKU and loads its withdraw-item locations. Zero barcode
    ''' matches offers SKU mapping and fails. Several matches let the user choose one. Exactly one
    ''' is used directly. Success requires at least one location row with status -9, and leaves the
    ''' SKU, expected quantity and _Picking_Data_By_SKU ready for the location scan.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim strBarcode As String = txtBarcode.Text.Trim
            If strBarcode = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If
            Dim DT As New DataTable
            Dim ds As New DataSet
            Dim dt2 As New DataTable
            ' The row count of this barcode lookup selects one of the three cases below.
            dt2 = _oBL.Checking_Barcode_Dupp(objBusiness_User, strBarcode).Tables(0)
            ''Checking Barcode Dupp ...
            Select Case dt2.Rows.Count
                ''Case ไม่พบ BARCODE ......
                Case 0
                    ' The mapping dialog opens with an empty barcode; afterwards the scan fields
                    ' are cleared and the method fails whether or not the user mapped anything.
                    _MsgConfirm.SetMessage("ไม่พบ Barcode นี้ในฐานข้อมูล" & vbCrLf & _
                                           " ท่านต้องการ Mapping Barcode ใหม่ ใช่หรือไม่")
                    If _MsgConfirm.ShowDialog() = DialogResult.Yes Then
                        Dim fm As New LP_frmSKU_Main
                        fm.objBusiness_User = _objBusiness_User
                        fm.Barcode = ""
                        fm.ShowDialog()
                        fm.Dispose()
                        txtBarcode.Text = ""
                        txtSKU_ID.Text = ""
                        txtExpect_Qty.Text = ""
                    End If
                    Return False
                    ''--End
                Case Is > 1

                    ''Case พบ BARCODE มากกว่า 1 รายการ

                    Dim frm As New LP_frmPutawayItem_Select
                    ' The chooser receives all matching rows; when the user selects none, DT stays
                    ' empty and falls through to the same not-found prompt below.
                    frm.odtPutaway = dt2
                    frm.ShowDialog()
                    frm.Dispose()
                    If frm.odtSelect.Rows.Count > 0 Then
                        ds = _oBL.CheckWithdrawItemLocation_Barcode_LP(objBusiness_User, _Withdraw_Index, frm.odtSelect.Rows(0)("Sku_Index").ToString)
                        DT = ds.Tables(0)
                    End If
                    Exit Select

                ' Exactly one barcode match, so its Sku_Index is used without asking.
                Case Else
                    '' Call Sub checking การเบิกสินค้ารับจริง Pass
                    ds = _oBL.CheckWithdrawItemLocation_Barcode_LP(objBusiness_User, _Withdraw_Index, dt2.Rows(0)("Sku_Index").ToString)
                    '' Pass store
                    DT = ds.Tables(0)
            End Select

            ' Reached both when the server has no withdraw rows for the SKU and when the user
            ' cancelled the chooser.
            If DT.Rows.Count = 0 Then
                _MsgConfirm.SetMessage("ไม่พบ Barcode นี้ในฐานข้อมูล" _
                  & vbCrLf & " ท่านต้องการ Mapping Barcode ใหม่ ใช่หรือไม่")
                If _MsgConfirm.ShowDialog() = DialogResult.Yes Then
                    Dim fm As New LP_frmSKU_Main
                    fm.objBusiness_User = _objBusiness_User
                    fm.Barcode = ""
                    fm.ShowDialog()
                    fm.Dispose()
                    txtBarcode.Text = ""
                    txtSKU_ID.Text = ""
                    txtExpect_Qty.Text = ""
                End If
                Return False
            End If

            ' Only rows with status -9 count as still to pick. Sorting by SKU_ID then
            ' Location_Alias makes drs(0) the first such location in that order.
            Dim drs() As DataRow = DT.Select("WithdrawItem_Location_Status = -9", "SKU_ID,Location_Alias")
            If drs.Length = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("สินค้านี้ถูกเบิกไปแล้ว")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If
            _Current_SKU_Index = drs(0)("SKU_Index").ToString
            txtSKU_ID.Text = drs(0)("SKU_ID").ToString
            txtExpect_Qty.Text = drs(0)("Total_Qty").ToString
            ' Replaces the single-row quantity with the sum of Total_Qty over every row of this
            ' SKU_ID, whatever its status. For example, rows of 5 and 3 show 8.
            txtExpect_Qty.Text = CStr(DT.Compute("SUM(Total_Qty)", "SKU_ID = '" & txtSKU_ID.Text & "'"))
            ''Picking Data By SKU_Index
            Dim DT4 As New DataTable
            ' Clone copies only the schema; the loop then keeps just the rows of the chosen
            ' SKU_Index, so later filters work on this SKU alone.
            DT4 = DT.Clone

            For Each DR As DataRow In DT.Rows
                If DR("SKU_Index").ToString = _Current_SKU_Index Then
                    Dim DR4 As DataRow = DT4.NewRow
                    DR4.ItemArray = DR.ItemArray.Clone
                    DT4.Rows.Add(DR4)
                End If
            Next
            _Picking_Data_By_SKU = DT4
            txtTotal_Qty.Focus()
            Return True
        Catch ex As Exception
            ' Errors go back to the key-press handler, which shows the message; Finally restores
            ' the cursor on every path, including the early returns.
            Throw ex
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearData()
    End Sub
    ''' <summary>
    ''' Returns the form to the state of waiting for a new withdraw number. It re-enables the inputs
    ''' that completion disables, drops the cached rows and the grid, and disables Confirm until the
    ''' withdraw is complete again.
    ''' </summary>
    Private Sub ClearData()
        _Current_SKU_Index = ""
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
        _Picking_Data_By_SKU = New DataTable
        txtWithdraw_No.Focus()
        btnConfirm.Enabled = False
    End Sub
    ''' <summary>
    ''' Validates the current SKU, location and a numeric quantity. It then requires the entered
    ''' quantity to equal the expected total at that location, marks the location's cached rows as
    ''' picked, and posts each one. Finally it asks the server for the remaining quantity to decide
    ''' whether the withdraw is complete.
    ''' </summary>
    Private Sub Save()
        Try
            If _Current_SKU_Index = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode สินค้า")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If
            If txtLocation.Text.Trim = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน ตำแหน่งที่ต้องการเบิกสินค้า")
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If
            If txtTotal_Qty.Text.Trim = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนที่ต้องการเบิก")
                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
                Exit Sub
            End If
            If IsNumeric(txtTotal_Qty.Text) = False Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนที่ต้องการเบิกเป็นตัวเลขเท่านั้น")
                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
                Exit Sub
            End If
            ' Expected quantity counts only rows not yet marked -1. For example, rows of 4 and 6
            ' at location A-01 give 10, so entering 10 passes and 8 is rejected.
            Dim strExpectFilter As String = "SKU_Index = '" & _Current_SKU_Index & "'"
            strExpectFilter += " AND Location_Alias = '" & txtLocation.Text.Trim & "'"
            strExpectFilter += " AND WithdrawItem_Location_Status <> -1"
            ' When no unpicked rows match, the expected box keeps whatever it already showed.
            If _Picking_Data_By_SKU.Select(strExpectFilter).Length > 0 Then
                txtExpect_Qty.Text = CStr(_Picking_Data_By_SKU.Compute("SUM(Total_Qty)", strExpectFilter))
            End If
            ' Exact equality is required; a partial quantity is cleared and the operator must
            ' re-enter it.
            If CDbl(txtTotal_Qty.Text) <> CDbl(txtExpect_Qty.Text) Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาระบุจำนวนที่เบิกให้เท่ากับ จำนวนที่สั่งเบิก")
                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
                Exit Sub
            End If
            ' This filter has no status condition, so it selects every cached row of the SKU at
            ' this location.
            Dim strFilter As String = "SKU_Index = '" & _Current_SKU_Index & "'"
            strFilter += " AND Location_Alias = '" & txtLocation.Text.Trim & "'"
            Dim drs() As DataRow = _Picking_Data_By_SKU.Select(strFilter)
            ' The alert does not exit the method; with no rows the loop posts nothing, and the
            ' remaining-total check below still runs.
            If drs.Length = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("สินค้า " & txtSKU_ID.Text & " ที่ตำแหน่ง " & txtLocation.Text & " ถูกเบิกไปก่อนแล้ว")
            End If
            Dim dblTotal_Qty As Double = 0
            dblTotal_Qty = CDbl(txtTotal_Qty.Text.Trim)
            For Each dr As DataRow In drs
                ' The local mark makes the status filters here and in txtLocation_KeyPress skip
                ' this row on the next scan, without reloading from the server.
                dr("WithdrawItem_Location_Status") = "-1"
                dblTotal_Qty = 0
                ' One server call per row, identified by its WithdrawItem_Index.
                _oBL.SavePickWithdrawItem(objBusiness_User, Withdraw_Index, dr("WithdrawItem_Index").ToString, Withdraw_No)
            Next
            ' A remaining quantity of zero means the whole withdraw is picked: Confirm is enabled
            ' and the scan inputs are locked. Both branches refresh the grid and keep the current
            ' row index.
            If _oBL.GetPickingTotal_Qty(objBusiness_User, Withdraw_Index) = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _IsComplete = True
                txtBarcode.Text = ""
                txtLocation.Text = ""
                txtSKU_ID.Text = ""
                txtExpect_Qty.Text = ""
                txtTotal_Qty.Text = ""
                btnConfirm.Enabled = True
                txtBarcode.Enabled = False
                txtLocation.Enabled = False
                txtTotal_Qty.Enabled = False
                Me.GetWithdrawItemData_LP(grdWithdrawGroup.CurrentRowIndex)
            Else
                Windows.Forms.Cursor.Current = Cursors.Default
                Me.GetWithdrawItemData_LP(grdWithdrawGroup.CurrentRowIndex)
                txtBarcode.Text = ""
                txtLocation.Text = ""
                txtSKU_ID.Text = ""
                txtExpect_Qty.Text = ""
                txtTotal_Qty.Text = ""
                txtBarcode.Focus()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Checks the scanned location in two steps. First it must hold any cached row of the current
    ''' SKU, then at least one row not yet marked -1; each failure has its own message. The unpicked
    ''' total fills both quantity boxes, so Save passes its equality check and a location scan alone
    ''' completes the pick.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If AccessKey(e) = False Then Exit Sub
        Try
            If txtLocation.Text.Trim = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน ตำแหน่งที่ต้องการเบิกสินค้า")
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If
            Dim strFilter As String = ""
            strFilter = "SKU_Index = '" & _Current_SKU_Index & "' And " _
                        & "Location_Alias = '" & txtLocation.Text & "'"
            Dim drs() As DataRow = _Picking_Data_By_SKU.Select(strFilter)
            If drs.Length = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ตำแหน่งนี้ไม่มีสินค้าที่ต้องการเบิก")
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If
            strFilter = "SKU_Index = '" & _Current_SKU_Index & "' And " _
                        & "Location_Alias = '" & txtLocation.Text & "'"
            strFilter += " And WithdrawItem_Location_Status <> -1"
            drs = _Picking_Data_By_SKU.Select(strFilter)
            If drs.Length = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("สินค้าตำแหน่งนี้ได้ถูกหยิบไปก่อนหน้าแล้ว")
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If
            ' For example, unpicked rows of 2 and 3 at this location set both boxes to 5.
            _Current_Expect_Total_Qty = CDbl(_Picking_Data_By_SKU.Compute("SUM(Total_Qty)", strFilter))
            txtExpect_Qty.Text = _Current_Expect_Total_Qty
            txtTotal_Qty.Text = _Current_Expect_Total_Qty
            Save()
            ' Closes the form through Confirm as soon as every grid row reports "OK." after this
            ' save.
            If checkAutoConfirm() = True Then
                Call btnConfirm_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            Select_Item()
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads Sku_Index from the grid's current row into the result field and closes the form. The
    ''' grid's DataSource must be a DataTable with that column.
    ''' </summary>
    Private Sub Select_Item()
        Try

            Dim dt As New DataTable
            dt = grdWithdrawGroup.DataSource
            Me._Sku_Index = dt.Rows(grdWithdrawGroup.CurrentRowIndex)("Sku_Index").ToString

            Me.Close()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the group rows for the withdraw number in the text box and rebinds the grid. The
    ''' caller passes the row index captured before the rebind, so the operator's selection is
    ''' restored.
    ''' </summary>
    Private Sub GetWithdrawItemData_LP(ByVal pintRow_Index As Integer)
        Try

            Dim ds As DataSet = _oBL.GetWithdrawItem_GROUP_LP(objBusiness_User, txtWithdraw_No.Text.Trim)
            Dim DT As DataTable = ds.Tables(0)

            ' The grid's first table style applies only when its MappingName equals the bound
            ' table's name, so it is updated before binding.
            grdWithdrawGroup.TableStyles(0).MappingName = DT.TableName
            grdWithdrawGroup.DataSource = DT

            If DT.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                txtWithdraw_No.Text = ""
                txtWithdraw_No.Focus()
                Exit Sub
            End If

            If DT.Rows.Count > 0 Then
                grdWithdrawGroup.CurrentRowIndex = pintRow_Index
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Pressing the accepted key in the quantity box saves the pick, then auto-confirms when every
    ''' row is done.
    ''' </summary>
    Private Sub txtTotal_Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress
        Try
            If AccessKey(e) = False Then Exit Sub
            Save()
            If checkAutoConfirm() = True Then
                Call btnConfirm_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the grid has rows and every Withdrawitem_Status_Des is exactly "OK.".
    ''' For example, with three rows where the second reads anything else, the loop stops at that
    ''' row and returns False. AcceptChanges first commits pending edits on the bound table.
    ''' </summary>
    Public Function checkAutoConfirm() As Boolean
        Try

            checkAutoConfirm = False
            Dim DT As New DataTable
            DT = grdWithdrawGroup.DataSource
            DT.AcceptChanges()

            If DT.Rows.Count < 1 Then
                Return False
            End If
            For i As Integer = 0 To DT.Rows.Count - 1
                If DT.Rows(i).Item("Withdrawitem_Status_Des").ToString <> "OK." Then
                    checkAutoConfirm = False
                    Exit For
                Else
                    checkAutoConfirm = True
                End If
            Next
            Return checkAutoConfirm

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Lets the user choose a withdraw from frmPickingMain; an empty choice does nothing. Otherwise
    ''' it loads the group rows and takes the number and index from row 0. With nothing left to pick
    ''' it locks input and enables Confirm; else it assigns the job to the current user. Unlike the
    ''' typed path, the document Status is not checked here.
    ''' </summary>
    Private Sub btnSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSO.Click
        Try
            Dim frm As New frmPickingMain
            frm.objBusiness_User = objBusiness_User
            frm.ShowDialog()
            Dim strWithdraw_No As String = frm.Withdraw_No
            frm.Dispose()
            If strWithdraw_No <> "" Then
                txtWithdraw_No.Text = strWithdraw_No

                Dim dt As New DataTable
                Dim ds As New DataSet

                ds = _oBL.GetWithdrawItem_GROUP_LP(objBusiness_User, txtWithdraw_No.Text.Trim)


                dt = ds.Tables(0)
                If dt.Rows.Count = 0 Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub
                End If

                Withdraw_No = dt.Rows(0)("Withdraw_No").ToString
                Withdraw_Index = dt.Rows(0)("Withdraw_Index").ToString


                txtBarcode.Text = ""
                txtSKU_ID.Text = ""
                txtExpect_Qty.Text = ""
                txtLocation.Text = ""
                txtTotal_Qty.Text = ""
                txtBarcode.Focus()

                ' check button confirm and return
                If _oBL.GetPickingTotal_Qty(objBusiness_User, Withdraw_Index) = 0 Then
                    _IsComplete = True
                    btnConfirm.Enabled = True
                    txtBarcode.Enabled = False
                    txtLocation.Enabled = False
                    txtTotal_Qty.Enabled = False
                    txtWithdraw_No.Enabled = False

                Else
                    ' Records the current user against this withdraw while picking remains.
                    _oBL.Update_Assign_Job_LP(objBusiness_User, Withdraw_Index, objBusiness_User.Userindex)
                End If


                grdWithdrawGroup.TableStyles(0).MappingName = dt.TableName
                grdWithdrawGroup.DataSource = dt


                Windows.Forms.Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a typed withdraw number and accepts it only when row 0's Status is 1 or 3. Status -1,
    ''' 2, 5 and 6 each show their own message, and any other value is treated as not found. An
    ''' accepted document then locks input when nothing remains to pick, or assigns the job to the
    ''' current user.
    ''' </summary>
    Private Sub txtWithdraw_No_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWithdraw_No.KeyPress
        If AccessKey(e) = False Then Exit Sub
        Try

            Dim dt As DataTable
            Dim ds As DataSet

            ds = _oBL.GetWithdrawItem_GROUP_LP(objBusiness_User, txtWithdraw_No.Text.Trim)


            dt = ds.Tables(0)

            If dt.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                txtWithdraw_No.Text = ""
                txtWithdraw_No.Focus()
                Exit Sub
            End If

            Select Case dt.Rows(0).Item("Status")
                Case -1
                    _MsgAlert.ShowMessage("ใบเบิกอยู่ในสถานะยกเลิก")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub

                ' Only these two statuses bind the grid and set the withdraw number and index;
                ' every other case exits before the remaining-total check.
                Case 1, 3
                    grdWithdrawGroup.TableStyles(0).MappingName = dt.TableName
                    grdWithdrawGroup.DataSource = dt
                    Withdraw_No = dt.Rows(0)("Withdraw_No").ToString
                    Withdraw_Index = dt.Rows(0)("Withdraw_Index").ToString
                    txtBarcode.Text = ""
                    txtSKU_ID.Text = ""
                    txtExpect_Qty.Text = ""
                Case 2
                    _MsgAlert.ShowMessage("ใบเบิกอยู่ในสถานะเสร็จสิ้น")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub

                Case 5
                    _MsgAlert.ShowMessage("ใบเบิกอยู่ในสถานะรอตรวจสอบสินค้า")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub
                Case 6
                    _MsgAlert.ShowMessage("ใบเบิกอยู่ในสถานะกำลังตรวจสอบสินค้า")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub
                Case Else
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
                    txtWithdraw_No.Text = ""
                    txtWithdraw_No.Focus()
                    Exit Sub
            End Select


            ' check button confirm and return
            If _oBL.GetPickingTotal_Qty(objBusiness_User, Withdraw_Index) = 0 Then
                _IsComplete = True
                btnConfirm.Enabled = True
                txtBarcode.Enabled = False
                txtLocation.Enabled = False
                txtTotal_Qty.Enabled = False
                txtWithdraw_No.Enabled = False

            Else
                _oBL.Update_Assign_Job_LP(objBusiness_User, Withdraw_Index, objBusiness_User.Userindex)
            End If
            txtBarcode.Focus()

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the barcode through GetBarcodePickingMutiple with an empty second argument. No rows
    ''' offers LP_frmBarcodeMapping for the SKU held in _Sku_Index; otherwise the first row's
    ''' Sku_Index and Barcode are stored in the result fields.
    ''' </summary>
    Private Function Chk_Barcode() As Boolean
        Try

            Dim strBarcode As String = txtBarcode.Text.Trim
            Dim DT As New DataTable
            Dim ds As New DataSet
            ds = _oBL.GetBarcodePickingMutiple(_objBusiness_User, txtBarcode.Text.Trim, "")
            DT = ds.Tables(0)

            If DT.Rows.Count = 0 Then

                _MsgConfirm.SetMessage("ไม่พบบาร์โค้ดในใบเบิกเลขที่ " & txtWithdraw_No.Text.Trim & "ต้องการ Mapping Barcode หรือไม่")
                If _MsgConfirm.ShowDialog() = DialogResult.Yes Then
                    Dim fm As New LP_frmBarcodeMapping
                    fm.objBusiness_User = _objBusiness_User
                    fm.SKU_Index = Me._Sku_Index
                    fm.ShowDialog()
                    fm.Dispose()
                End If
            Else
                Me._Sku_Index = DT.Rows(0)("Sku_Index").ToString
                Me._strBarcodeSKU = DT.Rows(0)("Barcode").ToString
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Queries Barcode1 for the barcode using the form's _Withdraw_Index field and keeps the whole
    ''' result in _dtBarcodeSku. It returns the first row's Barcode1, or Nothing through Exit
    ''' Function when there are no rows.
    ''' </summary>
    Private Function SelectSKUBarcode1(ByVal pstrBarcode As String, ByVal pstrWithdraw_Index As String) As String
        Try
            Dim strBarcode1 As String = ""
            Dim ds As New DataSet
            Dim DT As New DataTable
            ds = _oBL.SelectBarcode1From_ms_Sku(_objBusiness_User, pstrBarcode, _Withdraw_Index)
            DT = ds.Tables(0)
            _dtBarcodeSku = DT
            If DT.Rows.Count > 0 Then
                Return DT.Rows(0)("Barcode1").ToString
            Else
                Exit Function
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Function Update_Sku_Barcode1(ByVal pstrBarcode As String, ByVal pstrSku_Index As String) As String
        Try
            Dim strResult As String = ""
            ' The comparison with an empty string yields a Boolean, which the String return type
            ' turns into "True" or "False".
            Update_Sku_Barcode1 = CBool(strResult = _oBL.Update_Sku_Barcode1(_objBusiness_User, pstrBarcode, pstrSku_Index))

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Opens the SKU screen modally for barcode mapping and disposes it once closed.
    ''' </summary>
    Private Sub SelectSku_MappingBarcode()
        Try
            Dim fm As New LP_frmSKU_Main
            fm.objBusiness_User = _objBusiness_User
            fm.ShowDialog()
            fm.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' After the mapping dialog closes, the barcode box is cleared and focused for a fresh scan.
    ''' </summary>
    Private Sub btnMappBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SelectSku_MappingBarcode()
            txtBarcode.Text = ""
            txtBarcode.Focus()
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds an Sku_Index IN condition built from _strBarcode1_Sku to the SKU picking query. The
    ''' grid is replaced only when rows come back, so an empty result leaves it unchanged.
    ''' </summary>
    Private Sub Loading_Sku()
        Try
            Dim dt As New DataTable
            dt = _oBL.Loading_Sku_Picking(_objBusiness_User, " AND Sku_Index IN " & Me._strBarcode1_Sku).Tables(0)
            If dt.Rows.Count > 0 Then
                grdWithdrawGroup.DataSource = dt
                grdWithdrawGroup.TableStyles(0).MappingName = dt.TableName
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
#End Region

End Class
