''' <summary>
''' Moves a quantity of one scanned item from an old storage location to a new one through a web
''' business layer. The operator first enters the old location, which loads that location's stock
''' balance into _oDtLocationBalance. Next the operator scans a tag barcode, which is parsed into
''' _oDtTag, matched against that balance by SKU, lot and ERP location, and used to load the item
''' statuses and stock quantity for the SKU there. Entering a quantity and a new location runs the
''' new-location checks and then the save path, which checks everything again, resolves both
''' location indexes and asks for confirmation before calling Save_Relocate_Non_SN_Sharp. The steps
''' must run in that order, because the save and the weight check read row 0 of _oDtTag and the
''' balance table.
''' </summary>
Public Class frmRelocateItem

    ''' <summary>
    ''' Shared business layer proxy used by many lookups here, though several methods create their
    ''' own instance.
    ''' </summary>
    Dim objBusiness_Layer As New WebReference.Business_Layer
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Dim _MsgAlert_V2 As New LP_frmMsgAlert_V2
    Dim _Current_Barcode_Sharp As New DataTable
    Dim _Is_Barcode_Sharp As Boolean = False
    ''' <summary>
    ''' Parsed tag from the last barcode scan; row 0 supplies Sku_Index, Package_Index, plot and So,
    ''' and the weight check and the save read it again.
    ''' </summary>
    Dim _oDtTag As New DataTable
    ''' <summary>
    ''' Stock balance rows of the current old location, reloaded on each old-location entry; barcode
    ''' scans and the weight check filter it.
    ''' </summary>
    Dim _oDtLocationBalance As New DataTable
    Dim _objBusiness_User As New WebReference.Session
    Private _AppMode As Mode

    ''' <summary>
    ''' SKU index of the scanned item, set from the SKU lookup and passed to the item-status query
    ''' and the save.
    ''' </summary>
    Dim _SKU_Index As String = ""
    ''' <summary>
    ''' Location indexes for the save. Checking_Location also writes _Location_Index_New with
    ''' whichever alias it checked, so CheckReLocation sets both again just before saving.
    ''' </summary>
    Dim _Location_Index_Old As String = ""
    Dim _Location_Index_New As String = ""

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return Me._objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            Me._objBusiness_User = Value
        End Set
    End Property

    Public Enum Mode
        Online
        Offline
    End Enum

    Public Property AppMode() As Mode
        Get
            Return Me._AppMode
        End Get
        Set(ByVal Value As Mode)
            Me._AppMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Blanks the SKU and both location boxes only; barcode, quantities and lot are left as they
    ''' are.
    ''' </summary>
    Private Sub DataEmpty()
        Me.txtSKU_Name.Text = ""
        Me.txtSku_ID.Text = ""
        Me.txtOldLocation.Text = ""
        Me.txtNewLocation.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the new-status, document-type (process 5) and customer lists before any scan; an error
    ''' from any loader is shown and the remaining loaders are skipped.
    ''' </summary>
    Private Sub Relocate_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadNewItemStatus()
            LoadDocumentType(5)
            LoadCboCustomer()
            Me.txtOldLocation.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub LoadCboCustomer()
        Try
            Dim ds As New DataSet
            ds = objBusiness_Layer.getAllCustomer(Me.objBusiness_User)
            With Me.cboCustomer
                .ValueMember = "Customer_Index"
                .DisplayMember = "Customer_Name"
                .DataSource = ds.Tables(0)
            End With
            ' The first customer is preselected; its index filters the location balance, the
            ' item-status query and the quantity and weight sums.
            Me.cboCustomer.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reached by the Save button and at the end of new-location entry. Checks run in order and the
    ''' first failure stops the save: barcode present, both aliases exist, stock quantity present,
    ''' move quantity numeric, positive and not above stock (old 8, new 10 is refused; new 8
    ''' passes), both indexes resolve, the new location takes the weight and has room, and the
    ''' operator confirms.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If Me.txtBarcode.Text = "" Then
                _MsgAlert.ShowMessage("โปรดใส่Barcode")
                Me.txtBarcode.Focus()
                Exit Sub
            End If

            If Checking_Location(Me.txtOldLocation.Text) = False Then
                Me.txtOldLocation.Text = ""
                Me.txtOldLocation.Focus()
                Exit Sub
            End If

            ' This leaves the new alias's index in _Location_Index_New; CheckReLocation below
            ' recomputes both indexes anyway.
            If Checking_Location(Me.txtNewLocation.Text) = False Then
                Me.txtNewLocation.Text = ""
                Me.txtNewLocation.Focus()
                Exit Sub
            End If

            ' txtOldQty is filled from the status combo's quantity sum, so an empty or zero value
            ' means no stock was found for the selected status.
            If Me.txtOldQty.Text = "" Or Me.txtOldQty.Text = "0" Then
                _MsgAlert.ShowMessage("จำนวนสินค้าต้องมากกว่า 0")
                Me.txtOldQty.Text = ""
                Exit Sub
            End If

            ' IsNumeric runs before the CDbl calls below so a non-number is reported instead of
            ' throwing.
            If Not IsNumeric(Me.txtNewQty.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนสินค้าเป็นตัวเลขเท่านั้น")
                Me.txtNewQty.Text = ""
                Me.txtNewQty.Focus()
                Exit Sub
            End If

            If Me.txtNewQty.Text = "" Or CDbl(Me.txtNewQty.Text) <= 0 Then
                _MsgAlert.ShowMessage("จำนวนสินค้าต้องมากกว่า 0")
                Me.txtNewQty.Text = ""
                Me.txtNewQty.Focus()
                Exit Sub
            End If

            If CDbl(Me.txtNewQty.Text) > CDbl(Me.txtOldQty.Text) Then
                _MsgAlert.ShowMessage("จำนวนสินค้าที่จะย้ายต้องน้อยกว่าจำนวนสินค้าที่มีอยู่")
                Me.txtNewQty.Text = ""
                Me.txtNewQty.Focus()
                Exit Sub
            End If

            If Not CheckReLocation() Then
                Exit Sub
            End If

            If Not CheckNewLocation() Then
                Exit Sub
            End If

            Dim objBusiness As New WebReference.Business_Layer
            _MsgConfirm.SetMessage("ยืนยันการโอน/ย้ายสินค้า")
            ' The confirm dialog is modal; any result other than No goes on to the save.
            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' So and plot come from row 0 of _oDtTag, so a barcode must have been parsed; the
            ' quantity is passed as trimmed text.
            If objBusiness.Save_Relocate_Non_SN_Sharp(objBusiness_User, Me.cboDocument_Type.SelectedValue.ToString, _SKU_Index, Me.cboOldItemStatus.SelectedValue, Me.cboNewItemStatus.SelectedValue, _Location_Index_Old, _Location_Index_New, Me.txtNewQty.Text.Trim, Me.cboCustomer.SelectedValue, _oDtTag.Rows(0)("So"), _oDtTag.Rows(0)("plot")) Then
                ' On success the old location is cleared too, so the next move starts from a
                ' location scan.
                ClearTXTExceptOldLoc()
                Me.txtOldLocation.Text = ""
                _MsgAlert.ShowMessage("บันทึกข้อมูลการโอนย้ายสินค้าเรียบร้อย")
            Else
                _MsgAlert.ShowMessage("บันทึกข้อมูลการโอนย้ายสินค้าไม่สำเร็จ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets for another barcode at the same old location. Unbinding cboOldItemStatus makes its
    ''' SelectedIndexChanged handler return early instead of summing stale rows.
    ''' </summary>
    Public Sub ClearTXTExceptOldLoc()
        Me.txtBarcode.Text = ""
        Me.txtSku_ID.Text = ""
        Me.txtSKU_Name.Text = ""
        Me.txtNewLocation.Text = ""
        Me.txtNewQty.Text = ""
        Me.txtOldQty.Text = ""
        Me.txtPLot.Text = ""
        Me.cboOldItemStatus.DataSource = Nothing
        Me.txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Same as ClearTXTExceptOldLoc but also blanks the old location and puts focus there for a
    ''' fresh start.
    ''' </summary>
    Public Sub ClearTXT()
        Me.txtBarcode.Text = ""
        Me.txtSku_ID.Text = ""
        Me.txtSKU_Name.Text = ""
        Me.txtOldLocation.Text = ""
        Me.txtNewLocation.Text = ""
        Me.txtNewQty.Text = ""
        Me.txtOldQty.Text = ""
        Me.txtPLot.Text = ""
        Me.cboOldItemStatus.DataSource = Nothing
        Me.txtOldLocation.Focus()
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the stock available for the chosen status by summing Qty over the bound item-status
    ''' rows that match the selected status and customer; rows of 3 and 5 give 8. Binding a new
    ''' DataSource in LoadOldItemStatus raises this event, which is how txtOldQty gets filled.
    ''' </summary>
    Private Sub cboOldItemStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOldItemStatus.SelectedIndexChanged
        Try
            ' The clear routines set the DataSource to Nothing to stop this handler.
            If Me.cboOldItemStatus.DataSource Is Nothing Then
                Exit Sub
            End If

            Dim _ItemValueTotal As Double = 0
            Dim _ItemValueForSave As Double = 0


            Dim dtItemValueForSave As New DataTable
            dtItemValueForSave = Me.cboOldItemStatus.DataSource

            If dtItemValueForSave.Rows.Count > 0 Then
                _ItemValueTotal = dtItemValueForSave.Compute("SUM(Qty)", "ItemStatus_Index = '" & Me.cboOldItemStatus.SelectedValue & "' And Customer_Index = '" & Me.cboCustomer.SelectedValue & "'").ToString
                Me.txtOldQty.Text = _ItemValueTotal.ToString
                Me.txtNewQty.Focus()
            Else
                ' An empty status table shows zero, which the save refuses.
                Me.txtOldQty.Text = "0"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the full status list for the target combo, fetched with an empty filter string.
    ''' </summary>
    Private Sub LoadNewItemStatus()
        Try
            Dim ds As New DataSet
            Dim objBusiness As New WebReference.Business_Layer

            ds = objBusiness.getItemStatus(_objBusiness_User, "")

            With cboNewItemStatus
                .DisplayMember = "Description"
                .ValueMember = "ItemStatus_Index"
                .DataSource = ds.Tables(0)
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the statuses the SKU has at the old location for the selected customer and lot. An
    ''' empty result is still bound, so the quantity reads zero, and the alert then clears the old
    ''' location for another entry.
    ''' </summary>
    Private Sub LoadOldItemStatus()
        Try
            Dim ds As New DataSet
            Dim objBusiness As New WebReference.Business_Layer

            Dim dt As New DataTable

            ds = objBusiness.GetItemStatusBySKU_Location(_objBusiness_User, _SKU_Index, Me.txtOldLocation.Text.Trim, Me.cboCustomer.SelectedValue(), Me.txtPLot.Text)
            dt = ds.Tables(0)

            If ds.Tables(0).Rows.Count = 0 Then
                With cboOldItemStatus
                    .DisplayMember = "ItemStatus_Desc"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dt
                End With
                _MsgAlert.ShowMessage("ไม่พบสินค้านี้ในตำแหน่ง " & Me.txtOldLocation.Text)
                Me.txtOldLocation.Text = ""
                Me.txtOldLocation.Focus()
            Else
                With cboOldItemStatus
                    .DisplayMember = "ItemStatus_Desc"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dt
                End With
                Me.txtNewQty.Focus()
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the barcode to a SKU at the old location. Several matches open a picker dialog
    ''' whose choice fills the SKU fields. One match is taken directly. No match asks for mapping
    ''' and returns False.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            Dim _strBarcode As String = Me.txtBarcode.Text.Trim
            Dim objBusiness_Layer As New WebReference.Business_Layer
            If _strBarcode = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                Me.txtBarcode.Text = ""
                Me.txtBarcode.Focus()
                Return False
            End If
            Dim _CountSku As String = ""
            Dim ds As New DataSet
            Dim dt As New DataTable
            ds = objBusiness_Layer.GetLoadingSku(Me.objBusiness_User, Me.txtOldLocation.Text.Trim, Me.txtBarcode.Text.Trim)
            dt = ds.Tables(0)

            ' For an ambiguous barcode the operator picks the SKU; the dialog's values are read
            ' before it is disposed.
            If dt.Rows.Count > 1 Then
                Dim frm As New LP_frmSkuMappingLocation
                frm.objBusiness_User = Me.objBusiness_User
                frm.Barcode = Me.txtBarcode.Text
                frm.Location_Alias = Me.txtOldLocation.Text
                frm.ShowDialog()
                Me.txtSku_ID.Text = frm.Sku_Id
                Me.lblPackage.Text = frm.Package_Name
                Me.txtSKU_Name.Text = frm.Sku_Name
                _SKU_Index = frm.Sku_Index
                frm.Dispose()
                Me.txtNewQty.Focus()
            ElseIf dt.Rows.Count = 1 Then
                With dt.Rows(0)
                    _SKU_Index = .Item("Sku_Index").ToString
                    Me.txtSku_ID.Text = .Item("Sku_Id").ToString
                    Me.txtSKU_Name.Text = .Item("sku_Name").ToString
                    Me.txtNewQty.Focus()
                End With
            Else
                _MsgAlert.ShowMessage("ไม่พบบาร์โค้ดในระบบ กรุณา Map Barcode")
                Me.txtBarcode.Text = ""
                Me.txtBarcode.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Resolves both aliases to indexes just before saving; GetLocation_Index has already reported
    ''' an unknown alias when it returns empty.
    ''' </summary>
    Private Function CheckReLocation() As Boolean
        _Location_Index_Old = GetLocation_Index(Me.txtOldLocation.Text.Trim)
        If _Location_Index_Old = "" Then
            Return False
        End If
        _Location_Index_New = GetLocation_Index(Me.txtNewLocation.Text.Trim)
        If _Location_Index_New = "" Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The new location must take the weight moved and have room. A refusal empties it for another
    ''' scan. Pressing Enter in the new location and pressing Save both check it.
    ''' </summary>
    Private Function CheckNewLocation() As Boolean
        If CheckingWeight_NewLocation(Me.txtNewLocation.Text) = False Then
            Me.txtNewLocation.Text = ""
            Me.txtNewLocation.Focus()
            Return False
        End If

        ' The weight check shows its own alert, while this capacity check's alert is shown here.
        If CheckingLocation_Total(Me.txtNewLocation.Text) = False Then
            Me.txtNewLocation.Text = ""
            Me.txtNewLocation.Focus()
            _MsgAlert.ShowMessage("ตำแหน่งนี้ไม่สามารถจัดเก็บได้")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the index of the location whose alias matches exactly, or empty after an alert when
    ''' none does. Single quotes are doubled so the alias stays one literal inside the filter text.
    ''' </summary>
    Private Function GetLocation_Index(ByVal pstrLocation_Alias As String) As String
        Dim objBusiness As New WebReference.Business_Layer
        Dim ds As New DataSet
        Dim dt As New DataTable
        ds = New DataSet
        dt = New DataTable

        ds = objBusiness_Layer.GetLocationStrAnd(Me.objBusiness_User, " AND Location_Alias = '" & pstrLocation_Alias.Replace("'", "''") & "'")
        dt = ds.Tables(0)
        If dt.Rows.Count = 0 Then
            _MsgAlert.ShowMessage("ไม่พบตำแหน่ง : " & pstrLocation_Alias)
            Return ""
        Else
            ' If several locations share the alias, the first row wins.
            Return ds.Tables(0).Rows(0).Item("Location_Index").ToString
        End If

    End Function

    ''' <summary>
    ''' Like GetLocation_Index but returns a flag, and stores the found index in _Location_Index_New
    ''' whichever box the alias came from; txtOldLocation_KeyPress reads it from there to load the
    ''' old location's balance.
    ''' </summary>
    Private Function Checking_Location(ByVal pstrLocation_Alias As String) As Boolean
        Try
            Dim ds As New DataSet
            Dim dt As New DataTable

            ds = objBusiness_Layer.GetLocationStrAnd(Me.objBusiness_User, " AND Location_Alias = '" & pstrLocation_Alias.Replace("'", "''") & "'")
            dt = ds.Tables(0)
            If dt.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบตำแหน่ง : " & pstrLocation_Alias)
                Return False
            Else
                _Location_Index_New = dt.Rows(0).Item("Location_Index").ToString
                ' A matching row with an empty index counts as not found.
                If _Location_Index_New = "" Then
                    _MsgAlert.ShowMessage("ไม่พบตำแหน่ง : " & pstrLocation_Alias)
                    Return False
                End If
            End If
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Binds document types for the given process; in Offline mode nothing is fetched and the combo
    ''' is bound to the empty table.
    ''' </summary>
    Private Sub LoadDocumentType(ByVal pintProcess_ID As Integer)
        Try
            Dim odt As New DataTable
            Dim ods As New DataSet

            Select Case Me.AppMode
                Case Mode.Offline

                Case Mode.Online
                    Dim obj As New WebReference.Business_Layer
                    ods = obj.GetDocumentTypeList(Me.objBusiness_User, pintProcess_ID, "")
                    odt = ods.Tables(0)
            End Select

            Me.cboDocument_Type.ValueMember = "DocumentType_Index"
            Me.cboDocument_Type.DisplayMember = "Description"
            Me.cboDocument_Type.DataSource = odt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Appends a hyphen and moves the caret to the end so typing continues after it.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.txtBarcode.Text = Me.txtBarcode.Text & "-"
        Me.txtBarcode.SelectionStart = Me.txtBarcode.Text.Length
        Me.txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Validates a scanned tag when AccessKey accepts the key. The tag must parse, its SKU and lot
    ''' must be in the old location's balance, and its SKU with its So value as ERP_Location must be
    ''' there too. The SKU record for its package then fills the form and loads the statuses at the
    ''' old location.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        If ModFunction.AccessKey(e) Then
            Try

                If Me.txtOldLocation.Text = "" Then
                    _MsgAlert.ShowMessage("โปรดระบุตำแหน่ง")
                    Me.txtOldLocation.Focus()
                    Exit Sub
                End If


                If Me.txtBarcode.Text = "" Then
                    _MsgAlert.ShowMessage("โปรดใส่Barcode")
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                ' ConvertTAG splits the barcode text into tag fields; no rows means the format was
                ' not recognised.
                _oDtTag = _modTAG.ConvertTAG(Me.txtBarcode.Text)

                If _oDtTag.Rows.Count < 1 Then
                    _MsgAlert.ShowMessage("บาร์โค้ดผิดรูปแบบ")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                Dim currRowLocDescAnd() As DataRow
                ' The lot and ERP location are checked in separate Select calls so each mismatch
                ' gets its own message; both need _oDtLocationBalance loaded by an old-location
                ' entry.
                currRowLocDescAnd = _oDtLocationBalance.Select(" Sku_Index = '" & _oDtTag.Rows(0)("Sku_Index") & "' AND PLot = '" & _oDtTag.Rows(0)("plot") & "'")

                If currRowLocDescAnd.Length < 1 Then
                    _MsgAlert.ShowMessage("ไม่พบสินค้าในตำแหน่งนี้")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                Dim rowtest() As DataRow
                rowtest = _oDtLocationBalance.Select(" Sku_Index = '" & _oDtTag.Rows(0)("Sku_Index") & "' AND ERP_Location = '" & _oDtTag.Rows(0)("So") & "'")

                If rowtest.Length < 1 Then
                    _MsgAlert.ShowMessage("SO ไม่ตรงกับ Barcode")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                Dim strAnd As String = ""
                Dim oDs As New DataSet
                Dim oDTSKU As New DataTable

                ' Quotes in the tag values are doubled before the filter for getSkuData is built.
                strAnd = " And Sku_Index ='" & _oDtTag.Rows(0)("Sku_Index").ToString.Replace("'", "''") & "' And Package_Index = '" & _oDtTag.Rows(0)("Package_Index").ToString.Replace("'", "''") & "' "
                oDTSKU = objBusiness_Layer.getSkuData(objBusiness_User, strAnd).Tables(0)

                If oDTSKU.Rows.Count < 1 Then
                    _MsgAlert.ShowMessage("ไม่พบรหัสสินค้าในฐานข้อมูล")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                _SKU_Index = oDTSKU.Rows(0)("Sku_Index")
                ' After a good scan the barcode box shows the SKU code instead of the raw tag.
                Me.txtBarcode.Text = oDTSKU.Rows(0)("Sku_Id")
                Me.txtSku_ID.Text = oDTSKU.Rows(0)("Sku_Id")
                Me.txtSKU_Name.Text = oDTSKU.Rows(0)("Sku_Name_TH")
                Me.txtPLot.Text = _oDtTag.Rows(0)("plot")
                ' Must run after txtPLot is set, since the status query filters by lot.
                LoadOldItemStatus()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Last step of the entry flow. With a quantity entered and a valid new location that passes
    ''' the weight and capacity checks, it submits through btnSave_Click, which repeats these checks
    ''' before saving.
    ''' </summary>
    Private Sub txtNewLocation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewLocation.KeyPress
        If AccessKey(e) Then
            Try
                If ChecktxtQty() = False Then
                    Exit Sub
                End If

                If Checking_Location(Me.txtNewLocation.Text) = False Then
                    Me.txtNewLocation.Text = ""
                    Me.txtNewLocation.Focus()
                    Exit Sub
                End If

                If Not CheckNewLocation() Then
                    Exit Sub
                End If

                btnSave_Click(sender, New EventArgs)

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' True when the business layer reports that the target location can take a transfer;
    ''' exceptions pass to the caller.
    ''' </summary>
    Private Function CheckingLocation_Total(ByVal LocationNew As String) As Boolean
        Try

            If objBusiness_Layer.CheckTotalLocationForTransfer(_objBusiness_User, LocationNew) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Estimates the weight to move from the first balance row for the scanned SKU. Per-unit weight
    ''' is Weight_Bal_Begin divided by Qty_Bal_Begin, times the move quantity; 4 units with 50 and
    ''' 10 gives 20. Any row returned by CheckWeightNewLocation means the new location would be over
    ''' weight.
    ''' </summary>
    Private Function CheckingWeight_NewLocation(ByVal LocationNew As String) As Boolean
        Try
            Dim oDr() As DataRow
            ' Filters by SKU only, so when the SKU has several lots the first row's ratio is used.
            oDr = _oDtLocationBalance.Select(" Sku_Index = '" & _oDtTag.Rows(0)("Sku_Index") & "'")
            Dim _WeightTotal As Double = 0
            Dim ds As DataSet
            Dim dt As DataTable
            ds = New DataSet
            dt = New DataTable

            _WeightTotal = (CDbl(Me.txtNewQty.Text.Trim) * (CDbl(oDr(0)("Weight_Bal_Begin")) / CDbl(oDr(0)("Qty_Bal_Begin"))))
            ds = objBusiness_Layer.CheckWeightNewLocation(_objBusiness_User, _WeightTotal, LocationNew.Replace("'", "''"))
            dt = ds.Tables(0)

            If dt.Rows.Count > 0 Then
                _MsgAlert.ShowMessage(LocationNew & ": น้ำหนักเกิน")
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Moves focus to the new location once a numeric quantity is present; otherwise ChecktxtQty
    ''' has already alerted and focus stays.
    ''' </summary>
    Private Sub txtNewQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewQty.KeyPress
        If AccessKey(e) Then
            If ChecktxtQty() Then
                Me.txtNewLocation.Focus()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks only that the quantity is present and numeric; btnSave_Click enforces that it is
    ''' positive and within stock.
    ''' </summary>
    Public Function ChecktxtQty() As Boolean
        Try
            If (Me.txtNewQty.Text.Trim = "") Then
                _MsgAlert.ShowMessage("โปรดระบุจำนวน")
                Return False
            End If

            If Not IsNumeric(Me.txtNewQty.Text) Then
                _MsgAlert.ShowMessage("โปรดระบุตัวเลย")
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Starts a relocation by checking the alias, then loads its stock balance for the selected
    ''' customer into _oDtLocationBalance, which later barcode scans and the weight check filter.
    ''' </summary>
    Private Sub txtOldLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOldLocation.KeyPress
        If AccessKey(e) Then
            Try
                If Checking_Location(Me.txtOldLocation.Text) = False Then
                    Me.txtOldLocation.Text = ""
                    Me.txtOldLocation.Focus()
                    Exit Sub
                End If

                ' Here _Location_Index_New holds the old location's index, set by the
                ' Checking_Location call just above.
                _oDtLocationBalance = objBusiness_Layer.getLocationbalanceByLocation(_objBusiness_User, _Location_Index_New, Me.cboCustomer.SelectedValue).Tables(0)

                If (_oDtLocationBalance.Rows.Count < 1) Then
                    _MsgAlert.ShowMessage("ไม่มีสินค้าในตำแหน่ง : " & Me.txtOldLocation.Text)
                    Me.txtOldLocation.Text = ""
                    Exit Sub
                End If

                ' Clears any earlier scan so the barcode, quantity and status match the newly
                ' loaded balance.
                ClearTXTExceptOldLoc()
                Me.txtBarcode.Focus()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearTXT()
    End Sub

    ''' <summary>
    ''' Runs on every activation, including after a modal dialog closes, and puts focus back on the
    ''' old location box.
    ''' </summary>
    Private Sub frmRelocateItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtOldLocation.Focus()
    End Sub

    ''' <summary>
    ''' Suggests a free location. It sums Weight_Bal over the bound status rows for the selected
    ''' status and customer, sets a negative total to zero, and asks guideLocationFullPallet using
    ''' the first row's SKU; an empty answer means no free location.
    ''' </summary>
    Private Sub btnFindLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindLocation.Click
        Try
            Dim dblWeightTotal As Double
            Dim oDTcboOldItemStatus As New DataTable
            dblWeightTotal = 0

            oDTcboOldItemStatus = Me.cboOldItemStatus.DataSource

            ' Both checks are needed, since the combo is unbound after a clear and empty after a
            ' scan with no statuses.
            If oDTcboOldItemStatus Is Nothing Then
                MsgBox("กรุณา Scan Barcode สินค้าก่อน")
                Exit Sub
            End If
            If oDTcboOldItemStatus.Rows.Count = 0 Then
                MsgBox("กรุณา Scan Barcode สินค้าก่อน")
                Exit Sub
            End If

            If oDTcboOldItemStatus.Rows.Count > 0 Then
                dblWeightTotal = oDTcboOldItemStatus.Compute("SUM(Weight_Bal)", "ItemStatus_Index = '" & Me.cboOldItemStatus.SelectedValue & "' And Customer_Index = '" & Me.cboCustomer.SelectedValue & "'").ToString
                If dblWeightTotal <= 0 Then
                    dblWeightTotal = 0
                End If
                Dim strFindLocation As String = ""
                strFindLocation = objBusiness_Layer.guideLocationFullPallet(Me.objBusiness_User, oDTcboOldItemStatus.Rows(0)("sku_index"), dblWeightTotal, 0)

                If strFindLocation = "" Then
                    MsgBox("ไม่พบตำแหน่งว่าง " & vbCrLf & " น้ำหนักรวม  : " & dblWeightTotal)
                Else
                    MsgBox("ตำแหน่ง : " & strFindLocation & " ยังว่างอยู่ " & vbCrLf & " น้ำหนักรวม  : " & dblWeightTotal)
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
