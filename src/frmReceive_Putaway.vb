''' <summary>
''' Puts received stock away from a handheld form. A scanned tag is parsed into _oDtTag and checked
''' with the business layer. LoadData then looks up the SKU, fills the screen and the staging
''' fields, and proposes a location. When the operator scans a target location, its KeyPress handler
''' validates it through CheckLocation, which stores _Location_Index, and then calls Insert_Order,
''' which sends the staged values to the web service. Because state passes between these steps
''' through form fields, a barcode must be loaded before a location is entered. Refresh recomputes
''' the suggestion, the reserve button locks the suggested location to the scanned barcode, and
''' ClearData resets everything for the next scan.
''' </summary>
Public Class frmReceive_Putaway
    Dim objBusiness_Layer As New WebReference.Business_Layer
    ''' <summary>
    ''' Fallback customer read from the DEFUALT_Customer_No_QZ config key when the business layer
    ''' returns no customer for the scanned SKU.
    ''' </summary>
    Dim Default_Customer As String = ""
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Raw scanned tag text, kept because LoadData overwrites txtBarcode with the Sku_Id. It is the
    ''' key for the temporary location reservation lookups, locks and deletes.
    ''' </summary>
    Dim TmpBarCode As String = ""
    ''' <summary>
    ''' Set by CheckLocation from the scanned location alias and passed to Insert_Order as the
    ''' target location.
    ''' </summary>
    Private _Location_Index As String = ""
    ''' <summary>
    ''' Weight of one unit, computed in LoadData from the tag. The quantity handlers multiply it by
    ''' the entered quantity to refresh txtWeight.
    ''' </summary>
    Private _Unit_Weight As Double = 0.0
    ''' <summary>
    ''' Package-to-base conversion read from the SKU row. Insert_Order multiplies the entered
    ''' quantity by it to get the total quantity.
    ''' </summary>
    Private _Ratio As Double = 0.0
    Private _SKU_Index As String = ""
    ''' <summary>
    ''' Reserve value from the tag, passed to guideLocationFullPallet when choosing a full-pallet
    ''' location.
    ''' </summary>
    Private _Reserve As Integer = 0
    ''' <summary>
    ''' The str-prefixed fields below are staging values for Insert_Order. LoadData fills the ones
    ''' taken from the tag, Insert_Order fills the rest just before the call, and ClearData resets
    ''' most of them.
    ''' </summary>
    Private strorder_date As String
    Private strorder_Time As String
    Private strmfg_date As String
    Private strexp_date As String
    Private strErp_location As String
    Private strCustomer_Index As String
    Private strsku_index As String
    Private strItemstatus_index As String
    Private strPackage_Index As String
    Private strPlot As String
    Private strDocumentType_Index As String
    Private strQty As Double
    Private strTotal_Qty As Double
    Private strpallet_no As String
    Private strpallet_seq As String
    ''' <summary>
    ''' Item status tied to the selected document type. The document type handler sets it, and
    ''' LoadItemStatus applies it when that list is bound.
    ''' </summary>
    Private Default_Itemstatus_Index As String
    Private strdocumentPlan_No As String
    Private strdocumentPlan_Index As String
    Private strdocumentPlanItem_Index As String
    Private strRef1 As String
    Private strRef2 As String
    Private strStr6 As String
    Private strStr7 As String
    Private strStr10 As String
    Private isMfg_Date As String
    Private isExp_Date As String
    ''' <summary>
    ''' Only ever assigned False in this class, so the duplicate check in LoadData runs on every
    ''' load.
    ''' </summary>
    Dim checkPutReturn As Boolean = False
    Private strUnit_Weight As Double
    Private strTotal_Weight As Double

    Private _oBL As New WebReference.Business_Layer
    ''' <summary>
    ''' Parsed tag from the last scan. Only row 0 is read, by LoadData and by the location handler
    ''' after an insert.
    ''' </summary>
    Private _oDtTag As New DataTable
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Session passed to every business layer call made by this form.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            objBusiness_User = _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmReceive_Putaway_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Document types are bound before item statuses so that a default status picked by the
            ' document type handler during binding can still be applied by LoadItemStatus.
            LoadDocumentType()
            LoadItemStatus()
            LoadCboCustomer()
            txtBarcode.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "WMS Mobile")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Binds the customer list and selects its first row. Setting SelectedIndex to 0 needs at least
    ''' one row, and any error is rethrown to the Load handler, which shows it.
    ''' </summary>
    Sub LoadCboCustomer()
        Try
            Dim _DsCabinetZone As New DataSet
            _DsCabinetZone = objBusiness_Layer.getAllCustomer(objBusiness_User)
            With cboCustomer
                .ValueMember = "Customer_Index"
                .DisplayMember = "Customer_Name"
                .DataSource = _DsCabinetZone.Tables(0)
            End With
            cboCustomer.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binding the data source can raise cboDocumentType_SelectedIndexChanged, which fills
    ''' Default_Itemstatus_Index.
    ''' </summary>
    Public Sub LoadDocumentType()
        Try
            Dim _DsCabinetZone As New DataSet
            _DsCabinetZone = objBusiness_Layer.getDocumentType(objBusiness_User, "1", "")
            With cboDocumentType
                .ValueMember = "DocumentType_Index"
                .DisplayMember = "Description"
                .DataSource = _DsCabinetZone.Tables(0)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub LoadItemStatus()
        Try
            Dim _DsItemStatus As New DataSet
            _DsItemStatus = objBusiness_Layer.getItemStatus(objBusiness_User, "")
            With cboItemStatus
                .ValueMember = "ItemStatus_Index"
                .DisplayMember = "Description"
                .DataSource = _DsItemStatus.Tables(0)
            End With
            ' Reapplies the status chosen by the document type handler, because that handler may
            ' have run before this list had any items.
            If Default_Itemstatus_Index <> "" Then
                cboItemStatus.SelectedValue = Default_Itemstatus_Index
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            ' Nothing happens until AccessKey accepts the key press. Each rejection below clears
            ' the box and refocuses it so the operator can scan again.
            If AccessKey(e) Then
                checkPutReturn = False
                Cursor.Current = Cursors.WaitCursor

                If txtBarcode.Text.Trim = "" Then
                    Exit Sub
                End If

                ' ConvertTAG returns no rows when the text cannot be read as a tag.
                _oDtTag = ConvertTAG(txtBarcode.Text)

                If _oDtTag.Rows.Count < 1 Then
                    _MsgAlert.ShowMessage("บาร์โค้ดผิดรูปแบบ")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                Else

                    ' A tag whose Pack column is "1" is refused as a product barcode.
                    If (_oDtTag.Rows(0)("Pack").ToString = "1") Then
                        _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                        txtBarcode.Text = ""
                        txtBarcode.Focus()
                        Exit Sub
                    End If


                    'เช็ค Dup Barcode
                    Dim _checkDupBarcode_No As Boolean = objBusiness_Layer.CheckGUIDBarcode(objBusiness_User, _oDtTag.Rows(0)("Barcode_No").ToString)

                    ' False from CheckGUIDBarcode means this tag number is already stored.
                    ' LoadData repeats a similar check through chkBarcodeNotDup.
                    If _checkDupBarcode_No = False Then
                        _MsgAlert.ShowMessage("สินค้านี้ถูกจัดเก็บแล้ว")
                        txtBarcode.Text = ""
                        txtBarcode.Focus()
                        Exit Sub
                    End If

                    ' Chooses the customer from the first two characters of So. Any prefix other
                    ' than QZ first takes the customer returned by GetCustomer_Ixlanor for the
                    ' SKU, then the configured default, then the first list row. A QZ prefix
                    ' always takes the first row.
                    Dim _Curr_So As String = _oDtTag.Rows(0)("So").ToString
                    Dim _GetSo As String = _Curr_So.Substring(0, 2)

                    If _GetSo <> "QZ" Then
                        Dim _Customer_Index As String = objBusiness_Layer.GetCustomer_Ixlanor(_objBusiness_User, _oDtTag.Rows(0)("SKU_Index").ToString)

                        If _Customer_Index <> "" Then
                            cboCustomer.SelectedValue = _Customer_Index
                        Else
                            Default_Customer = objBusiness_Layer.getConfig_Key_DEFUALT(_objBusiness_User, "DEFUALT_Customer_No_QZ")

                            If Default_Customer <> "" Then
                                cboCustomer.SelectedValue = Default_Customer
                            Else
                                cboCustomer.SelectedIndex = 0
                            End If

                        End If
                    Else
                        cboCustomer.SelectedIndex = 0
                    End If


                    ' Exceptions from LoadData are rethrown to this handler, which shows their
                    ' full text.
                    LoadData()

                End If
            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Validates the parsed tag, loads the SKU, copies the tag values to the screen and staging
    ''' fields, and proposes a storage location. It relies on _oDtTag having been filled by the
    ''' barcode handler first.
    ''' </summary>
    Public Sub LoadData()
        Try
            If _oDtTag.Rows.Count < 1 Then Exit Sub

            Dim strCriteria = ""
            Dim _Ds As New DataSet
            Dim _oDt As New DataTable

            If checkPutReturn = False Then

                'เช็ค Dup Barcode
                Dim _checkDupBarcode_No As Boolean = objBusiness_Layer.chkBarcodeNotDup(objBusiness_User, _oDtTag.Rows(0)("Barcode_No").ToString)


                If _checkDupBarcode_No = False Then
                    _MsgAlert.ShowMessage("Barcode นี้เคยมีการจัดเก็บไปแล้ว")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If

            End If

            ' Builds the filter text that getSkuData appends. Single quotes in the tag values are
            ' doubled so each value stays inside its quoted literal.
            strCriteria = " And Sku_Index ='" & _oDtTag.Rows(0)("Sku_Index").ToString.Replace("'", "''") & "'" & " And Package_Index = '" & _oDtTag.Rows(0)("Package_Index").ToString.Replace("'", "''") & "' "

            _Ds = objBusiness_Layer.getSkuData(objBusiness_User, strCriteria)

            If _Ds.Tables(0).Rows.Count < 1 Then
                _MsgAlert.ShowMessage("ไม่พบรหัสสินค้าในฐานข้อมูล")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Exit Sub
            Else

                ' The raw scan must be saved before the next line replaces the box text with the
                ' Sku_Id.
                TmpBarCode = txtBarcode.Text.Trim
                txtBarcode.Text = _Ds.Tables(0).Rows(0)("Sku_Id").ToString

                txtSO_NO.Text = _oDtTag.Rows(0)("So").ToString
                txtSKU_ID.Text = _Ds.Tables(0).Rows(0)("Sku_Id").ToString
                txtSKU_Name.Text = _Ds.Tables(0).Rows(0)("Sku_Name_TH").ToString
                txtPlot.Text = _oDtTag.Rows(0)("plot").ToString
                txtTotal_Qty.Text = _oDtTag.Rows(0)("Qty").ToString
                txtWeight.Text = _oDtTag.Rows(0)("Weight").ToString

                _SKU_Index = _oDtTag.Rows(0)("Sku_Index").ToString
                _Reserve = CInt(_oDtTag.Rows(0)("Reserve").ToString)
                ' Unit weight is the tag weight divided by Qty_Total; for example, 50 / 10 gives
                ' 5. Because this is Double division, a Qty_Total of zero gives an infinite or NaN
                ' result rather than an exception.
                _Unit_Weight = CDbl(_oDtTag.Rows(0)("Weight").ToString) / CDbl(_oDtTag.Rows(0)("Qty_Total").ToString)
                _Ratio = CType(_Ds.Tables(0).Rows(0)("Ratio"), Double)

                strmfg_date = _oDtTag.Rows(0)("Mfg").ToString
                strexp_date = _oDtTag.Rows(0)("Exp").ToString
                strErp_location = _oDtTag.Rows(0)("So").ToString
                ' Recorded now, but Insert_Order reads the combo again, so a customer changed
                ' after the scan is the one sent.
                strCustomer_Index = cboCustomer.SelectedValue
                strsku_index = _oDtTag.Rows(0)("Sku_Index").ToString
                strpallet_no = _oDtTag.Rows(0)("Barcode_No").ToString
                strPackage_Index = _oDtTag.Rows(0)("Package_Index").ToString
                strPlot = _oDtTag.Rows(0)("plot").ToString

                ' Ref2 and strErp_location both hold So. Str10 holds the tag number, which
                ' Insert_Order also copies into Str6.
                strRef1 = _oDtTag.Rows(0)("Ref1").ToString
                strRef2 = _oDtTag.Rows(0)("So").ToString
                strStr10 = _oDtTag.Rows(0)("Barcode_No").ToString
                isMfg_Date = _oDtTag.Rows(0)("isMfg_Date").ToString
                isExp_Date = _oDtTag.Rows(0)("isExp_Date").ToString

                Dim _Ds_tmpLocReserv As New DataSet
                Dim strLocation As String = ""

                ' A location already reserved for this raw scan takes priority over any computed
                ' suggestion.
                _Ds_tmpLocReserv = objBusiness_Layer.fnCheckttmp_LocationReserv(_objBusiness_User, TmpBarCode)
                If _Ds_tmpLocReserv.Tables(0).Rows.Count > 0 Then
                    txtSugguest_Location.Text = _Ds_tmpLocReserv.Tables(0).Rows(0)("Location_Alias").ToString
                Else
                    '--- เช็คตำแหน่งแนะนำเพื่อจัดเก็บตาม Customer---
                    strLocation = objBusiness_Layer.SugguestLocation_ByCustomer(objBusiness_User, (txtWeight.Text.Trim), objBusiness_Layer.getCustomerIndex(_oDtTag.Rows(0)("So").ToString))

                    If strLocation = "" Then
                        strLocation = objBusiness_Layer.guideLocationFullPallet(objBusiness_User, _SKU_Index, (txtWeight.Text.Trim), _Reserve)
                        If strLocation = "" Then
                            _MsgAlert.ShowMessage("ไม่พบตำแหน่งว่างสำหรับจัดเก็บ")
                        End If
                    End If

                    ' This may be empty when no location is found. The operator can still scan a
                    ' location, but it will then not match the suggestion.
                    txtSugguest_Location.Text = strLocation

                End If

                txtLocation_Alias.Focus()

            End If

        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    Private Sub txtLocation_Alias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation_Alias.KeyPress
        Try
            If AccessKey(e) Then

                Cursor.Current = Cursors.WaitCursor

                ' After LoadData the box holds the Sku_Id, so an empty box means no tag is loaded
                ' yet.
                If txtBarcode.Text.Trim = "" Then
                    Exit Sub
                End If

                Dim StrInsertComplete As Boolean = False

                'เช็ค Location
                If Not CheckLocation() Then
                    ' CheckLocation returns False for an empty box, for an unknown alias, or for a
                    ' blank Location_Index. When it succeeds it leaves _Location_Index set for
                    ' Insert_Order.
                    _MsgAlert.ShowMessage("ไม่พบตำแหน่งในนี้ ในฐานข้อมูล")
                    Exit Sub
                End If

                If Not (IsNumeric(txtWeight.Text)) Then
                    _MsgAlert.ShowMessage("โปรดระบุตัวเลข")
                    txtWeight.Text = "0"
                    txtWeight.Focus()
                    Exit Sub
                End If

                If Not (IsNumeric(txtTotal_Qty.Text)) Then
                    _MsgAlert.ShowMessage("โปรดระบุตัวเลข")
                    txtTotal_Qty.Text = 1
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                ' The weight is recomputed from the quantity, overriding any typed weight; for
                ' example, 4 units at a unit weight of 5 gives 20.
                txtWeight.Text = CType(txtTotal_Qty.Text, Double) * _Unit_Weight

                'ตรวจสอบการจัดเก็บโดย แนะนำตำแหน่ง
                '-----------------------------------------------------
                If Not (txtLocation_Alias.Text.ToUpper = txtSugguest_Location.Text.ToUpper) Then
                    ' A location that differs from the suggestion is refused unless the
                    ' USE_CAN_PUTAWAY_OTHER_LOCATION config allows it. Even then, the operator
                    ' must confirm before the insert.
                    Dim _Config_Key_USE As Boolean = objBusiness_Layer.getConfig_Key_USE(objBusiness_User, "USE_CAN_PUTAWAY_OTHER_LOCATION")
                    If _Config_Key_USE = False Then
                        _MsgAlert.ShowMessage("ตำแหน่งจัดเก็บไม่ตรงกับตำแหน่งแนะนำ")
                        txtLocation_Alias.Text = ""
                        txtLocation_Alias.Focus()
                        Exit Sub
                    Else
                        _MsgConfirm.SetMessage("ตำแหน่งจัดเก็บไม่ตรงกับตำแหน่งแนะนำ คุณต้องการจัดเก็บ ใช่หรือไม่")
                        If _MsgConfirm.ShowDialog = DialogResult.Yes Then
                            StrInsertComplete = Insert_Order()
                        Else
                            _MsgAlert.ShowMessage("ตำแหน่งจัดเก็บไม่ตรงกับตำแหน่งแนะนำ")
                            txtLocation_Alias.Text = ""
                            txtLocation_Alias.Focus()
                            Exit Sub
                        End If
                    End If

                Else
                    StrInsertComplete = Insert_Order()

                End If
                '-----------------------------------------------------

                If StrInsertComplete = True Then
                    ' On success the temporary reservation for the raw scan is removed and
                    ' fncLocationReserve is called with the used location, then the screen is
                    ' cleared.
                    _MsgAlert.ShowMessage("จัดเก็บเรียบร้อย")
                    objBusiness_Layer.fnDeletetmp_LocationReserv(objBusiness_User, TmpBarCode)
                    objBusiness_Layer.fncLocationReserve(objBusiness_User, txtLocation_Alias.Text, _oDtTag.Rows(0)("So").ToString, _oDtTag.Rows(0)("plot").ToString, _oDtTag.Rows(0)("Sku_Index").ToString, TmpBarCode)
                    btnClear_Click(sender, e)
                Else
                    ' On failure fncLocationReserve is still called, and the screen keeps its data
                    ' so the operator can try again.
                    _MsgAlert.ShowMessage("จัดเก็บผิดพลาด")
                    objBusiness_Layer.fncLocationReserve(objBusiness_User, txtLocation_Alias.Text, _oDtTag.Rows(0)("So").ToString, _oDtTag.Rows(0)("plot").ToString, _oDtTag.Rows(0)("Sku_Index").ToString, TmpBarCode)
                    Exit Sub
                End If


            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Completes the staging fields from the server date and time and the current controls, then
    ''' returns the Boolean result of the business layer insert. Any exception is rethrown to the
    ''' location handler, which shows it.
    ''' </summary>
    Public Function Insert_Order() As Boolean
        Try

            Dim _GetDate As DataSet = objBusiness_Layer.getDate(objBusiness_User)

            strorder_date = _GetDate.Tables(0).Rows(0)("Dates").ToString
            strorder_Time = _GetDate.Tables(0).Rows(0)("Times").ToString
            strItemstatus_index = cboItemStatus.SelectedValue
            strDocumentType_Index = cboDocumentType.SelectedValue
            strQty = CType(txtTotal_Qty.Text, Double)
            ' Total quantity converts packages to base units; for example, 4 entered with a Ratio
            ' of 12 sends 48, while strQty stays 4.
            strTotal_Qty = CType(txtTotal_Qty.Text, Double) * _Ratio
            strpallet_seq = "1"

            strUnit_Weight = _Unit_Weight
            ' Taken from txtWeight, which the location handler has just recomputed from the
            ' quantity.
            strTotal_Weight = CType(txtWeight.Text, Double)

            strdocumentPlan_No = ""
            strdocumentPlan_Index = ""
            strdocumentPlanItem_Index = ""
            strStr6 = strStr10
            strStr7 = ""
            strCustomer_Index = cboCustomer.SelectedValue


            ' CDate parses the Exp and Mfg text from the tag, so text that cannot be read as a
            ' date raises an exception here.
            Return objBusiness_Layer.Insert_Order(objBusiness_User, _Location_Index, strErp_location, strorder_date, strorder_Time, CDate(strexp_date), CDate(strmfg_date), strCustomer_Index, strsku_index, strItemstatus_index, strPackage_Index, strPlot, strDocumentType_Index, strQty, strTotal_Qty, strpallet_no, strpallet_seq, strdocumentPlanItem_Index, strdocumentPlan_Index, strdocumentPlan_No, strRef1, strRef2, strStr6, strStr7, strTotal_Weight, strUnit_Weight, strStr10, isMfg_Date, isExp_Date)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up the typed alias and keeps the Location_Index of the first match. An empty box exits
    ''' early and returns the default False.
    ''' </summary>
    Public Function CheckLocation() As Boolean
        If txtLocation_Alias.Text.Trim = "" Then
            Exit Function
        Else
            Dim _Ds As New DataSet
            Dim strCriteria = ""
            Try
                _Ds = objBusiness_Layer.getLocationAlias(objBusiness_User, txtLocation_Alias.Text, strCriteria)

                If _Ds.Tables(0).Rows.Count < 1 Then
                    CheckLocation = False
                    Exit Function
                End If

                _Location_Index = _Ds.Tables(0).Rows(0)("Location_Index").ToString

                If _Location_Index.Trim = "" Then
                    CheckLocation = False
                    Exit Function
                End If

                CheckLocation = True

            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Function

    Private Sub txtTotal_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress
    End Sub

    ''' <summary>
    ''' Keeps txtWeight equal to quantity times _Unit_Weight while the quantity is edited. Empty
    ''' text is ignored.
    ''' </summary>
    Private Sub txtTotal_Qty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal_Qty.TextChanged
        Try
            If txtTotal_Qty.Text.Trim <> "" Then
                'ตรวจสอบจำนวนสินค้าหรือไม่
                If Not (IsNumeric(txtTotal_Qty.Text)) Then
                    _MsgAlert.ShowMessage("โปรดระบุตัวเลข")
                    ' Writing 1 raises this event again with numeric text, which sets the weight
                    ' to one unit weight.
                    txtTotal_Qty.Text = 1
                    txtTotal_Qty.Focus()
                    Exit Sub
                Else

                    txtWeight.Text = CType(txtTotal_Qty.Text, Double) * _Unit_Weight

                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ClearData()
        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Resets the screen and staging fields for the next scan. It leaves _oDtTag, _Reserve,
    ''' _Location_Index and the Ref/Str10 fields unchanged.
    ''' </summary>
    Public Sub ClearData()

        Try
            txtBarcode.Text = ""
            txtSO_NO.Text = ""
            txtSKU_ID.Text = ""
            txtSKU_Name.Text = ""
            txtPlot.Text = ""
            ' Setting the quantity raises the TextChanged handler while the old unit weight is
            ' still set. The next line then sets the weight to 0 anyway.
            txtTotal_Qty.Text = 0
            txtWeight.Text = 0
            ' Unit weight and ratio return to 1, not to their declared 0.
            _Unit_Weight = 1
            _Ratio = 1
            ' Clearing _SKU_Index makes Refresh do nothing until a new tag is loaded.
            _SKU_Index = ""
            TmpBarCode = ""
            strorder_date = ""
            strorder_Time = ""
            strmfg_date = ""
            strexp_date = ""
            strErp_location = ""
            strCustomer_Index = ""
            strsku_index = ""
            strItemstatus_index = ""
            strPackage_Index = ""
            strPlot = ""
            strDocumentType_Index = ""
            strQty = 0
            strTotal_Qty = 0
            strpallet_no = ""
            strpallet_seq = "1"
            strdocumentPlan_No = ""
            strdocumentPlan_Index = ""
            strdocumentPlanItem_Index = ""
            strStr6 = ""
            strStr7 = ""
            strUnit_Weight = 0
            strTotal_Weight = 0
            txtSugguest_Location.Text = ""
            txtLocation_Alias.Text = ""
            txtBarcode.Focus()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the suggested location with the same order as LoadData: the existing reservation
    ''' first, then by customer, then full pallet.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try

            Cursor.Current = Cursors.WaitCursor

            If _SKU_Index = "" Then
                Exit Sub
            End If

            Dim _Ds As New DataSet
            Dim strLocation As String = ""

            _Ds = objBusiness_Layer.fnCheckttmp_LocationReserv(_objBusiness_User, TmpBarCode)
            If _Ds.Tables(0).Rows.Count > 0 Then
                txtSugguest_Location.Text = _Ds.Tables(0).Rows(0)("Location_Alias").ToString
            Else
                '--- เช็คตำแหน่งแนะนำเพื่อจัดเก็บตาม Customer---
                strLocation = objBusiness_Layer.SugguestLocation_ByCustomer(objBusiness_User, (txtWeight.Text.Trim), cboCustomer.SelectedValue)

                If strLocation = "" Then
                    strLocation = objBusiness_Layer.guideLocationFullPallet(objBusiness_User, _SKU_Index, (txtWeight.Text.Trim), _Reserve)
                    If strLocation = "" Then
                        _MsgAlert.ShowMessage("ไม่พบตำแหน่งว่างสำหรับจัดเก็บ")
                    End If
                End If

                txtSugguest_Location.Text = strLocation

            End If


            txtLocation_Alias.Focus()

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub cboCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectedIndexChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the item status linked to the chosen document type and selects it. An empty lookup
    ''' leaves the current status unchanged.
    ''' </summary>
    Private Sub cboDocumentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectedIndexChanged
        Try
            If (cboDocumentType.SelectedValue).ToString = "" Then
                Exit Sub

            End If
            Default_Itemstatus_Index = objBusiness_Layer.getItemStatus_Index_By_DocType(objBusiness_User, cboDocumentType.SelectedValue.ToString)
            If Default_Itemstatus_Index = "" Then
                Exit Sub
            End If
            cboItemStatus.SelectedValue = Default_Itemstatus_Index
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
            Exit Sub
        End Try
    End Sub

    Private Sub txtWeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeight.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A confirmed numeric weight triggers Refresh, because both location searches take the weight
    ''' into account.
    ''' </summary>
    Private Sub txtWeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        Try
            If AccessKey(e) Then
                If Not (IsNumeric(txtWeight.Text)) Then
                    _MsgAlert.ShowMessage("โปรดระบุตัวเลข")
                    txtWeight.Text = "0"
                    txtWeight.Focus()
                    Exit Sub
                End If
                btnRefresh_Click(sender, e)
            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the suggested location to the raw scan, then clears the screen after either outcome
    ''' that shows a message.
    ''' </summary>
    Private Sub btnResever_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResever.Click
        Try
            Dim _Ds_tmpLocReserv As New DataSet
            _Ds_tmpLocReserv = objBusiness_Layer.fnCheckttmp_LocationReserv(_objBusiness_User, TmpBarCode)

            ' An existing reservation for this scan is reported and the screen is cleared without
            ' locking again.
            If _Ds_tmpLocReserv.Tables(0).Rows.Count > 0 Then
                _MsgAlert.ShowMessage("Barcode นี้มีจองไปแล้ว")
                btnClear_Click(sender, e)
                Exit Sub

            Else
                ' When the lock returns False, no message is shown and the screen keeps its data.
                Dim Result_ttmp As Boolean = objBusiness_Layer.fntmp_Receive_LocationLock(_objBusiness_User, TmpBarCode, txtSugguest_Location.Text.Trim)
                If Result_ttmp = True Then
                    _MsgAlert.ShowMessage("จองตำแหน่งเรียบร้อย")
                    btnClear_Click(sender, e)
                    Exit Sub
                End If

            End If


        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.ToString)
        End Try
    End Sub

End Class
