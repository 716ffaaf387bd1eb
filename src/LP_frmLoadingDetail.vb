''' <summary>
''' Drives the loading of one sales order onto a vehicle: it pulls the order's item lines from the
''' business layer into grdLoadingItem and records loaded quantities as barcodes are scanned. No
''' scan is accepted until a vehicle number exists, either already stored on the order or typed into
''' txtVehicle_License_No and saved. Each scan is resolved to the SKU's Barcode1 and matched to an
''' unfinished grid line. That line then goes either to txtTotal_Qty for a counted quantity or, for
''' asset-controlled SKUs, to LP_frmLoadingItem_SN. After a save, a clear or the serial-number
''' dialog, GetSalesOrder_Detail re-reads the lines, updates the loaded/total label and closes the
''' form once every line is fully loaded.
''' </summary>
Public Class LP_frmLoadingDetail

#Region " Member Variable "
    ''' <summary>
    ''' Single alert and confirm dialogs are created with the form and reused for every message it
    ''' shows.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Private _Current_SKU_Index As String = ""
    Private _Current_SalesOrderItem_Index As String = ""
    ''' <summary>
    ''' Empty until the vehicle number comes from the order's first line or from
    ''' txtVehicle_License_No; txtBarcode_KeyPress refuses scans while it is empty.
    ''' </summary>
    Private _Current_Vehicle_No As String = ""

    ''' <summary>
    ''' Every read and write of order, SKU, barcode and serial-number data goes through this
    ''' business-layer object, each call passing objBusiness_User.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    Private _objBusiness_User As New WebReference.Session
#End Region

#Region " Property "
    ''' <summary>
    ''' Session passed to every business-layer call and handed on to each child form this form
    ''' opens.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    ''' <summary>
    ''' Key of the order being loaded; it must be set before the form is shown, because Load reads
    ''' it to fetch the lines and every later reload reuses it.
    ''' </summary>
    Private _SalesOrder_Index As String = ""
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Only shown in txtSalesOrder_No and passed to LP_frmLoading_Change; data is fetched by
    ''' SalesOrder_Index, not by this number.
    ''' </summary>
    Private _SalesOrder_No As String = ""
    Public Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
        Set(ByVal Value As String)
            _SalesOrder_No = Value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Fills the header and grid starting on the first row, then steers focus: when a vehicle is
    ''' already stored, the license box leaves the tab order so the operator goes straight to
    ''' scanning. Any error from the fetch is shown in a message box.
    ''' </summary>
    Private Sub LP_frmLoadingDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'Set SalesOrder No
            txtSalesOrder_No.Text = Me.SalesOrder_No

            ' If every line is already fully loaded, this call shows the done message and calls
            ' Close while the form is still loading.
            GetSalesOrder_Detail(_SalesOrder_Index, 0)

            If _Current_Vehicle_No <> "" Then
                'Lock ช่อง ทะเบียนรถ จะได้ไมสามารถป้อนค่าได้
                txtVehicle_License_No.TabStop = False
                txtBarcode.Focus()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds grdLoadingItem to the order's lines and derives the header from them: the
    ''' loaded/total label, vehicle and driver from the first line, and the selected row. Errors
    ''' reset the cursor and are rethrown so each caller's own handler reports them.
    ''' </summary>
    Private Sub GetSalesOrder_Detail(ByVal pstrSalesOrder_Index As String, ByVal pintRow_Index As Integer)
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim oDs As New DataSet
            Dim oDt As New DataTable
            oDs = _oBL.GetSOItemData_Loading(_objBusiness_User, pstrSalesOrder_Index)

            oDt = oDs.Tables(0)
            ' A grid table style applies only when its MappingName matches the bound table's name,
            ' so it is set to whatever name the service returned.
            grdLoadingItem.TableStyles(0).MappingName = oDt.TableName
            grdLoadingItem.DataSource = oDt

            Cursor.Current = Cursors.Default

            ' The label reads loaded units over ordered units across all lines; lines with
            ' Loading_Qty 2 and 1 and Total_Qty 5 and 5 show 3/10.
            lblRemain.Text = oDt.Compute("SUM(Loading_Qty)", "1=1") & "/" & oDt.Compute("SUM(Total_Qty)", "1=1")
            ' Vehicle and driver are taken from the first line only; with no lines, Rows(0) throws
            ' and the error reaches the caller.
            txtVehicle_License_No.Text = oDt.Rows(0)("Vehicle_No").ToString
            txtDriver_Name.Text = oDt.Rows(0)("Emp_Name").ToString

            ' An empty value leaves _Current_Vehicle_No as it was, so a number typed in this
            ' session is kept across reloads.
            If oDt.Rows(0)("Vehicle_No").ToString <> "" Then
                _Current_Vehicle_No = oDt.Rows(0)("Vehicle_No").ToString
            End If

            ' Equal sums, such as 10/10, mean the order is complete and the form closes; this also
            ' fires from the reloads after each save.
            If oDt.Compute("SUM(Loading_Qty)", "1=1") = oDt.Compute("SUM(Total_Qty)", "1=1") Then
                _MsgAlert.ShowMessage("Load สินค้าเรียบร้อยแล้ว")
                Me.Close()
            End If


            '--- Focus ที่แถวแรก ----
            If oDt.Rows.Count > 0 Then
                ' Callers pass the grid's current row so the operator's selection survives the
                ' rebind; Load passes 0.
                grdLoadingItem.CurrentRowIndex = pintRow_Index
            End If


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw (ex)
        End Try
    End Sub

    Private Sub GetLoading_Data(ByVal pstrSalesOrder_Index As String)

        Try
            Cursor.Current = Cursors.WaitCursor

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw (ex)
        End Try


    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles a barcode scan in order: vehicle, grid and input checks, recording of a new barcode
    ''' mapping, resolving the scan to a grid line, filling missing SKU control data, then either
    ''' quantity entry or the serial-number form.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try

            ' Nothing below runs unless ModFunction.AccessKey returns True for this key.
            If ModFunction.AccessKey(e) Then

                ' An empty license box or no recorded vehicle blocks the scan and clears the
                ' barcode, quantity and license fields so the vehicle is entered first.
                If txtVehicle_License_No.Text.Trim = "" Or _Current_Vehicle_No = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน ทะเบียนรถ ก่อนทุกครั้ง")
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""
                    txtVehicle_License_No.Text = ""
                    txtVehicle_License_No.Focus()
                    Exit Sub
                End If

                Dim oDTSO As New DataTable
                oDTSO = grdLoadingItem.DataSource

                ' The grid's bound table stands for the order's lines; with no lines there is
                ' nothing to match a scan against.
                If oDTSO.Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบข้อมูลสินค้า")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                If txtBarcode.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode สินค้า")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If


                Dim oDsSKU As New DataSet
                Dim oDtSKU As New DataTable

                '---- Save Barcode Mapping ----
                Dim oDsBC As New DataSet
                Dim oDTBC As New DataTable
                ' When the scanned code resolves to a SKU whose Barcode1 is set and
                ' ChkDataBarcode_Mapping returns no rows for it, the scan is stored as a mapping
                ' for that sku_index, so repeating the scan adds no second entry.
                oDsBC = _oBL.GetDataSkuByBarcodeMapping(objBusiness_User, txtBarcode.Text.Trim)
                oDTBC = oDsBC.Tables(0)
                If oDTBC.Rows.Count > 0 Then
                    If oDTBC.Rows(0)("Barcode1").ToString <> "" Then
                        '---- ตรวจซ้ำ ----
                        Dim oDsChk As New DataSet
                        Dim oDtChk As New DataTable
                        oDsChk = _oBL.ChkDataBarcode_Mapping(objBusiness_User, txtBarcode.Text.Trim)
                        oDtChk = oDsChk.Tables(0)
                        If oDtChk.Rows.Count = 0 Then
                            _oBL.InsertBarcodeMapping(objBusiness_User, oDTBC.Rows(0)("sku_index").ToString, txtBarcode.Text.Trim)
                        End If

                    End If
                End If
                '-----------------------------

                oDsSKU = _oBL.GetSKU_ItemByBarcodeMapping(objBusiness_User, txtBarcode.Text.Trim)
                ' The SKU is found through the barcode mapping; no row means the code is not
                ' mapped to any SKU and the scan is refused.
                oDtSKU = oDsSKU.Tables(0)


                '--- ตรวจว่ามีใน Mas_SKU หรือไม่ -----
                If oDtSKU.Rows.Count = 0 Then
                    _MsgAlert.ShowMessage("ไม่พบ Barcode สินค้านี้ในฐานข้อมูล กรุณาทำการ Mapping Barcode สินค้า")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                '***** ใช้ Barcode1 เสมอ *************
                Dim strBarcode As String = ""
                ' Grid lines are matched on Barcode1, so whatever code was scanned is replaced by
                ' the SKU's Barcode1 before searching.
                strBarcode = oDtSKU.Rows(0).Item("Barcode1").ToString

                '--- ตรวจว่ามี Barcode นี้ ใน DO หรือยัง -----
                Dim oRowsBarcode As DataRow()
                ' Searching on the barcode alone first separates a code that is not in this order
                ' from one whose lines are already complete, which the next search detects.
                oRowsBarcode = oDTSO.Select("Barcode1 = '" & strBarcode & "'")
                If oRowsBarcode.Length = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบรายการสินค้านี้ใน DO")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                '-----  เช็คว่า  Barcode ที่ป้อน ใน DO ยังไม่ครบทุกรายการ --------------------
                oRowsBarcode = oDTSO.Select("Barcode1 = '" & strBarcode & "' AND Total_Qty <> Loading_Qty")
                If oRowsBarcode.Length = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("Load สินค้ารายการนี้ครบแล้ว")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If


                '----------   Case SKU is Mobile ----------------
                Dim rowSKU As DataRow = oRowsBarcode(0)
                ' An empty pallet quantity is written into the grid row as 0 so the check below
                ' treats it as missing data.
                If rowSKU.Item("Qty_Per_Pallet").ToString = "" Then
                    rowSKU.Item("Qty_Per_Pallet") = 0
                End If

                ' IsControlAsset of -1 or a zero pallet quantity counts as incomplete SKU data:
                ' LP_frmSKU_Edit_bk is opened, and its IsControlAsset and QtyPerPallet are copied
                ' back into the grid row, which decides the branch below. An empty IsControlAsset
                ' makes CDbl throw and the scan ends in the message box.
                If CDbl(rowSKU.Item("IsControlAsset").ToString) = -1 Or _
                rowSKU.Item("Qty_Per_Pallet").ToString = "0" Or _
                rowSKU.Item("Qty_Per_Pallet").ToString = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("พบข้อมูลสินค้าไม่สมบูรณ์ " & vbCrLf & vbCrLf & " กรุณาระบุ รายละเอียดสินค้า เพิ่มเติม !!!")


                    ' SN_Digit is passed as 0 and IsControlData as True; only IsControlAsset and
                    ' QtyPerPallet are read back after the dialog.
                    Dim frmNewSKU As New LP_frmSKU_Edit_bk
                    frmNewSKU.objBusiness_User = objBusiness_User
                    frmNewSKU.SKU_Index = rowSKU.Item("SKU_Index").ToString
                    frmNewSKU.SKU_ID = rowSKU.Item("SKU_ID").ToString
                    frmNewSKU.SKU_Name = rowSKU.Item("SKU_Name").ToString
                    frmNewSKU.Barcode1 = rowSKU.Item("Barcode1").ToString
                    frmNewSKU.SN_Digit = 0

                    frmNewSKU.SN_Digit = 0
                    frmNewSKU.QtyPerPallet = rowSKU.Item("Qty_Per_Pallet").ToString
                    frmNewSKU.UnitWeight_Index = rowSKU.Item("UnitWeight_Index").ToString
                    frmNewSKU.Unit_Width = rowSKU.Item("Unit_Width").ToString
                    frmNewSKU.Unit_Length = rowSKU.Item("Unit_Length").ToString
                    frmNewSKU.Unit_Height = rowSKU.Item("Unit_Height").ToString
                    frmNewSKU.Unit_Volume = rowSKU.Item("Unit_Volume").ToString
                    frmNewSKU.IsControlData = True
                    frmNewSKU.ShowDialog()
                    If frmNewSKU.IsControlAsset = True Then
                        rowSKU.Item("IsControlAsset") = 1
                    Else
                        rowSKU.Item("IsControlAsset") = 0
                    End If
                    rowSKU.Item("Qty_Per_Pallet") = frmNewSKU.QtyPerPallet
                    frmNewSKU.Dispose()

                End If
                '----------------------------------------------------------------------------------

                _Current_SKU_Index = rowSKU.Item("SKU_Index").ToString
                _Current_SalesOrderItem_Index = rowSKU.Item("SalesOrderItem_Index").ToString

                '--------------- Case SKU is NonMobile -----------------------------------------
                If rowSKU.Item("IsControlAsset") = 0 Then
                    txtTotal_Qty.Text = ""
                    txtTotal_Qty.Focus()
                Else
                    '--------------- Case SKU is Mobile ----------------
                    txtTotal_Qty.Text = ""
                    ' Any other value means serial-controlled stock: scanning is disabled while
                    ' LP_frmLoadingItem_SN runs for this line, then the fields reset and the grid
                    ' is reloaded on the same row.
                    txtBarcode.Enabled = False

                    Dim frmLoadingDetail_SN As New LP_frmLoadingItem_SN
                    frmLoadingDetail_SN.objBusiness_User = objBusiness_User
                    frmLoadingDetail_SN.SalesOrder_Index = rowSKU.Item("SalesOrder_Index").ToString
                    frmLoadingDetail_SN.SalesOrder_No = rowSKU.Item("SalesOrder_No").ToString
                    frmLoadingDetail_SN.SalesOrderItem_Index = rowSKU.Item("SalesOrderItem_Index").ToString
                    frmLoadingDetail_SN.SKU_Index = rowSKU.Item("SKU_Index").ToString
                    frmLoadingDetail_SN.SKU_ID = rowSKU.Item("SKU_ID").ToString
                    frmLoadingDetail_SN.SKU_Name = rowSKU.Item("SKU_Name").ToString
                    frmLoadingDetail_SN.Qty_Per_Pallet = rowSKU.Item("Qty_Per_Pallet").ToString
                    frmLoadingDetail_SN.Barcode1 = rowSKU.Item("Barcode1").ToString
                    frmLoadingDetail_SN.Total_Qty = rowSKU.Item("Total_Qty").ToString
                    frmLoadingDetail_SN.Loading_Qty = rowSKU.Item("Loading_Qty").ToString
                    frmLoadingDetail_SN.ShowDialog()
                    frmLoadingDetail_SN.Dispose()

                    txtBarcode.Text = ""
                    txtBarcode.Enabled = True
                    txtTotal_Qty.Text = ""
                    txtBarcode.Focus()

                    GetSalesOrder_Detail(_SalesOrder_Index, grdLoadingItem.CurrentRowIndex)
                End If

                rowSKU = Nothing

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saves a counted quantity for the line whose Barcode1 equals txtBarcode. The amount must be
    ''' present and numeric, the line unfinished and not serial-controlled, and the new total within
    ''' the order before Update_Loading_Qty is called and the grid reloaded.
    ''' </summary>
    Private Sub txtTotal_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress
        Try
            If ModFunction.AccessKey(e) Then

                If txtBarcode.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                If txtTotal_Qty.Text = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน จำนวน ")
                    txtTotal_Qty.Text = ""
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                '-------- Check Valid value of Qty ---------
                If Not IsNumeric(txtTotal_Qty.Text) Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน จำนวน เป็นตัวเลขเท่านั้น ")
                    txtTotal_Qty.Text = ""
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                Dim oDTSO As New DataTable
                oDTSO = grdLoadingItem.DataSource

                Dim oRowsBarcode As DataRow()
                ' The text must equal a line's Barcode1 exactly; complete lines and
                ' serial-controlled lines are left out of the match.
                oRowsBarcode = oDTSO.Select("Barcode1 = '" & txtBarcode.Text & "' AND Loading_Qty <> Total_Qty And IsControlAsset = 0")

                '--- ตรวจว่ามี Barcode นี้ ใน DO หรือยัง -----
                If oRowsBarcode.Length = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบ Barcode นี้ ใน DO/SO กรุณาป้อน Barcode ใหม่อีกครั้ง")
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                '--- ตรวจ Valid จำนวน Load สินค้าต้องไม่เกินจำนวนตาม DO/SO
                If txtTotal_Qty.Text + oRowsBarcode(0).Item("Loading_Qty") > oRowsBarcode(0).Item("Total_Qty").ToString Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("จำนวน Load สินค้ามากกว่า จำนวนใน DO/SO กรุณาป้อน จำนวน ให้ถูกต้อง")
                    txtTotal_Qty.Text = ""
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                '---------- Update Loading Qty ----------
                If Not _oBL.Update_Loading_Qty(objBusiness_User, _
                oRowsBarcode(0).Item("SalesOrder_Index").ToString, _
                oRowsBarcode(0).Item("SalesOrderItem_Index").ToString, txtTotal_Qty.Text.Trim) Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("บันทึกข้อมูลใน Server ผิดพลาด กรุณาบันทึกใหม่อีกครั้ง")
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                ' Reload keeps the selected row; if the order is now complete,
                ' GetSalesOrder_Detail itself shows its message and closes the form.
                GetSalesOrder_Detail(_SalesOrder_Index, grdLoadingItem.CurrentRowIndex)

                '---- Check Loading All ----------- 

                oDTSO = grdLoadingItem.DataSource
                ' The grid is read again after the reload so the sums use the refreshed lines;
                ' equal sums end loading, otherwise the fields reset for the next scan.
                If oDTSO.Compute("SUM(Total_Qty)", "1=1") = oDTSO.Compute("SUM(Loading_Qty)", "1=1") Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("บันทึกข้อมูล และ Load สินค้าเรียบร้อยแล้ว")
                    Me.Close()
                Else
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อยแล้ว")
                    txtBarcode.Text = ""
                    txtBarcode.Enabled = True
                    txtTotal_Qty.Text = ""
                    txtBarcode.Focus()
                End If

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens LP_frmLoading_Change with the grid's current table as its item list, plus the session
    ''' and order keys.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Try
            Dim frmLoading_Change As New LP_frmLoading_Change
            With frmLoading_Change
                .objBusiness_User = objBusiness_User
                .SalesOrder_Index = SalesOrder_Index
                .SalesOrder_No = SalesOrder_No
                .SalesOrderItem = grdLoadingItem.DataSource
                .ShowDialog()
            End With
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the operator pick a counted line in the grid instead of scanning. Lines that are
    ''' complete (quantities compared as text) or serial-controlled are refused; otherwise the
    ''' line's Barcode1 goes into txtBarcode so txtTotal_Qty_KeyPress can match it.
    ''' </summary>
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuto.Click
        Try
            Dim oDT As New DataTable
            oDT = grdLoadingItem.DataSource

            '--------- Check Current Row Index from Data Grid -----------
            With oDT.Rows(grdLoadingItem.CurrentRowIndex)
                '--------- Check SN complete 
                If .Item("Loading_Qty").ToString = .Item("Total_Qty").ToString Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("รายการสินค้าที่เลือกทำการ Load สินค้าเรียบร้อยแล้ว กรุณาเลือกใหม่อีกครั้ง")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                '--------- Check Case IsControlData = 0 -----------
                If .Item("IsControlAsset") <> 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("Function นี้ใช้ได้กับสินค้าที่ไม่มี S/N เท่านั้น")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

                '--------- Valid Complete then Fill Data into form -----------
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนตาม DO/SO")
                txtBarcode.Text = .Item("Barcode1").ToString
                txtTotal_Qty.Text = ""
                txtTotal_Qty.Focus()
            End With


        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every serial number the service returns for this order in grdSN, with the row count in
    ''' lblTotal_SN; the MappingName rule from grdLoadingItem applies here too.
    ''' </summary>
    Private Sub btnRefresh_SN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh_SN.Click
        Try
            Dim oDs As New DataSet
            Dim oDt As New DataTable

            oDs = _oBL.GetSN_In_DO(objBusiness_User, SalesOrder_Index)
            grdSN.TableStyles(0).MappingName = oDs.Tables(0).TableName
            grdSN.DataSource = oDs.Tables(0)

            lblTotal_SN.Text = " รวม : " & oDs.Tables(0).Rows.Count

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, asks the server to clear loaded data for the selected line's SKU in this
    ''' order, keyed by order and SKU rather than by item line, then reloads the grid.
    ''' </summary>
    Private Sub btnClear_SN_Model_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear_SN_Model.Click
        Dim oDT As DataTable
        Dim oRow As DataRow
        Try
            oDT = New DataTable
            oDT = grdLoadingItem.DataSource
            ' The selected grid row decides which SKU is cleared, and its SKU_ID is named in the
            ' confirm text.
            oRow = oDT.Rows(grdLoadingItem.CurrentRowIndex)

            _MsgConfirm.SetMessage("ท่านต้องการ Clear ค่า Load สินค้า (" & oRow.Item("SKU_ID").ToString & ") ทิ้งทั้งหมด ใช่หรือไม่ ")

            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then

                If _oBL.Clear_SN_DO_Sharp(objBusiness_User, oRow.Item("SalesOrder_Index").ToString, _
                oRow.Item("SKU_Index").ToString) Then
                    _MsgAlert.ShowMessage("ทำการ Clear ค่า Load สินค้า  (" & oRow.Item("SKU_ID").ToString & ") เรียบร้อยแล้ว ")
                    GetSalesOrder_Detail(_SalesOrder_Index, grdLoadingItem.CurrentRowIndex)
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                Else
                    _MsgAlert.ShowMessage("พบข้อผิดพลาดของการ Clear ค่า Load สินค้า บน Server กรุณาลองใหม่อีกครั้ง ")
                    ' The grid is reloaded on failure as well, keeping the selected row.
                    GetSalesOrder_Detail(_SalesOrder_Index, grdLoadingItem.CurrentRowIndex)
                End If
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the vehicle: an empty entry or one over six characters is refused; otherwise it
    ''' becomes _Current_Vehicle_No, is saved to the order through SaveVehicle_No, and the returned
    ''' text is shown as the driver name.
    ''' </summary>
    Private Sub txtVehicle_License_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVehicle_License_No.KeyPress
        Try
            If ModFunction.AccessKey(e) Then

                If txtVehicle_License_No.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน ทะเบียนรถ")
                    txtVehicle_License_No.Text = ""
                    txtVehicle_License_No.Focus()
                    Exit Sub
                Else
                    ' The limit counts the untrimmed text, so surrounding spaces count toward the
                    ' six characters.
                    If txtVehicle_License_No.Text.Length > 6 Then
                        _MsgAlert.ShowMessage("ข้อมูลทะเบียนรถ ไม่ควรเกิน 6 ตัวอักษร กรุณาป้อน ทะเบียนรถ ใหม่ให้ถูกต้อง")
                        txtVehicle_License_No.Text = ""
                        txtVehicle_License_No.Focus()
                        Exit Sub
                    Else
                        ' Set before the save call, so scanning is unblocked even if
                        ' SaveVehicle_No then throws.
                        _Current_Vehicle_No = txtVehicle_License_No.Text.Trim
                        txtDriver_Name.Text = _oBL.SaveVehicle_No(objBusiness_User, SalesOrder_Index, txtVehicle_License_No.Text)
                        txtBarcode.Focus()

                    End If
                End If
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)

        End Try
    End Sub


End Class
