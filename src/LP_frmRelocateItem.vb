''' <summary>
''' Moves a quantity of one SKU from one storage location to another, optionally changing its item
''' status, through calls to a web-service business layer. On load it fills the new-status and
''' document-type lists and caches the barcode-split table. The user then enters the old location,
''' then a barcode that resolves the SKU and fills the old-status list, whose selection computes the
''' available quantity, then the new location and the quantity. Saving re-checks every input,
''' resolves both location aliases to indexes, checks for reservations, asks for confirmation and
''' posts the move. _SKU_Index and the two location index fields carry state from the lookups to the
''' save.
''' </summary>
Public Class LP_frmRelocateItem

    Dim objBusiness_Layer As New WebReference.Business_Layer
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Dim _MsgAlert_V2 As New LP_frmMsgAlert_V2
    ''' <summary>
    ''' Rules table used by Split_Barcode; it is filled once in the Load handler, and while it has
    ''' no rows Split_Barcode returns False without trying to split.
    ''' </summary>
    Dim _Current_Barcode_Sharp As New DataTable
    Dim _Is_Barcode_Sharp As Boolean = False

    ''For Check Barcode#
    Property objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Set by Checking_Barcode, either directly or from the picker form, and read by
    ''' LoadOldItemStatus, the reservation check and the save call; neither clear routine resets it.
    ''' </summary>
    Dim _SKU_Index As String = ""
    ''' <summary>
    ''' Old and new location indexes; only CheckReLocation assigns them, and it runs inside
    ''' btnSave_Click right before they are used.
    ''' </summary>
    Dim _Location_Index_Old As String = ""
    Dim _Location_Index_New As String = ""

    ''Checking Application Mode Online/Offline
    Enum Mode
        Online
        Offline
    End Enum
    ''' <summary>
    ''' LoadDocumentType queries the server only when this is Online; since Online is the enum's
    ''' first member, an unset AppMode means Online.
    ''' </summary>
    Property AppMode As Mode

#Region " BARCODE Sharp "
    ''' <summary>
    ''' A failure here propagates to the Load handler, which shows its message and skips the
    ''' remaining load steps.
    ''' </summary>
    Private Sub Load_Barcode_Sharp()
        Try
            Dim objBusiness_Layer As New WebReference.Business_Layer
            Dim ds_Barcode As New DataSet
            ds_Barcode = objBusiness_Layer.GetDataBarcode_Sharp(objBusiness_User, "")
            _Current_Barcode_Sharp = ds_Barcode.Tables(0)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' On a successful split the barcode box is overwritten with the split result's Model, so later
    ''' lookups use that value instead of the raw scan; blank input or an empty rules table yields
    ''' False.
    ''' </summary>
    Public Function Split_Barcode(ByVal pstrBarcode As String) As Boolean
        Try
            If pstrBarcode.Trim = "" Then
                Return False
            End If
            If _Current_Barcode_Sharp.Rows.Count = 0 Then
                Return False
            End If
            Dim _Barcode_Sharp As New Barcode_Sharp(objBusiness_User)
            With _Barcode_Sharp
                .Barcode = pstrBarcode
                If .Split_Barcode(_Current_Barcode_Sharp) Then
                    txtBarcode.Text = .Model
                    Return True
                End If
            End With
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Clears the SKU fields and both locations but leaves the barcode, quantities and status
    ''' lists; it runs after a reservation conflict so the user must re-enter the locations.
    ''' </summary>
    Private Sub DataEmpty()

        txtSKU_Name.Text = ""
        txtSku_ID.Text = ""
        txtOldLocation.Text = ""
        txtNewLocation.Text = ""

    End Sub

    ''' <summary>
    ''' Order matters only in that an exception from any step aborts the steps after it; focus
    ''' starts on the barcode box, although scanning a barcode first demands an old location.
    ''' </summary>
    Private Sub Relocate_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadNewItemStatus()
            LoadDocumentType(5)
            Load_Barcode_Sharp()
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Save"


    ''' <summary>
    ''' Checks run in order and each failure shows a message, resets the offending box and stops;
    ''' Enter in the new-quantity box also comes here.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtBarcode.Text = "" Then
                _MsgAlert.ShowMessage("โปรดใส่Barcode")
                txtBarcode.Focus()
                Exit Sub
            End If

            ' Checking_Location shows its own not-found message, so none is shown here.
            If Checking_Location(txtOldLocation.Text) = False Then
                txtOldLocation.Text = ""
                txtOldLocation.Focus()
                Exit Sub
            End If


            If Checking_Location(txtNewLocation.Text) = False Then
                txtNewLocation.Text = ""
                txtNewLocation.Focus()
                Exit Sub
            End If

            ' The old quantity is computed by the status-list handler, so only the empty and zero
            ' cases are checked here.
            If txtOldQty.Text = "" Or txtOldQty.Text = "0" Then
                _MsgAlert.ShowMessage("จำนวนสินค้าต้องมากกว่า 0")
                txtOldQty.Text = ""
                Exit Sub
            End If

            ' IsNumeric runs before any CDbl so a non-number cannot throw on conversion; an empty
            ' box also fails here.
            If Not IsNumeric(txtNewQty.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนสินค้าเป็นตัวเลขเท่านั้น")
                txtNewQty.Text = ""
                txtNewQty.Focus()
                Exit Sub
            End If

            If txtNewQty.Text = "" Or CDbl(txtNewQty.Text) <= 0 Then
                _MsgAlert.ShowMessage("จำนวนสินค้าต้องมากกว่า 0")
                txtNewQty.Text = ""
                txtNewQty.Focus()
                Exit Sub
            End If

            ' Example: with 10 available, 12 is rejected while 10 is accepted, so the whole
            ' balance can be moved.
            If CDbl(txtNewQty.Text) > CDbl(txtOldQty.Text) Then
                _MsgAlert.ShowMessage("จำนวนสินค้าที่จะย้ายต้องน้อยกว่าจำนวนสินค้าที่มีอยู่")
                txtNewQty.Text = ""
                txtNewQty.Focus()
                Exit Sub
            End If

            ' Resolves both aliases again, this time keeping their indexes for the reservation
            ' check and the save.
            If Not CheckReLocation() Then
                Exit Sub
            End If

            '' Chech Reserve Stock
            Dim obj As New WebReference.Business_Layer
            Dim Check_Status As String
            ' A non-empty result means something holds this SKU at the old location with the old
            ' status; that text is appended to the alert after a bar separator.
            Check_Status = obj.CHECK_ReserveBYTransection(_Location_Index_Old, _SKU_Index, CStr(cboOldItemStatus.SelectedValue), "")
            If Check_Status <> "" Then
                _MsgAlert_V2.ShowMessage("มีการใช้งานสินค้านี้อยู่ |" & Check_Status)
                DataEmpty()
                txtBarcode.Focus()
                Exit Sub
            End If

            ' Only an explicit No cancels; any other dialog result proceeds to the save.
            _MsgConfirm.SetMessage("ยืนยันการโอน/ย้ายสินค้า")
            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Quantity is the trimmed new-quantity text; on success everything but the old
            ' location is cleared so the next item can be moved from the same place.
            If obj.Save_Relocate_Non_SN_Sharp(Me.objBusiness_User, cboDocument_Type.SelectedValue.ToString, _SKU_Index, CStr(cboOldItemStatus.SelectedValue), CStr(cboNewItemStatus.SelectedValue), _Location_Index_Old, _Location_Index_New, CDbl(txtNewQty.Text.Trim), "", "", "") Then
                ClearTXTExceptOldLoc()
                _MsgAlert.ShowMessage("บันทึกข้อมูลการโอนย้ายสินค้าเรียบร้อย")
            Else
                _MsgAlert.ShowMessage("บันทึกข้อมูลการโอนย้ายสินค้าไม่สำเร็จ")
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Removing the old-status data source leaves the status-list handler with nothing to compute;
    ''' it exits early when the source is Nothing.
    ''' </summary>
    Public Sub ClearTXTExceptOldLoc()
        txtBarcode.Text = ""
        txtSku_ID.Text = ""
        txtSKU_Name.Text = ""
        txtNewLocation.Text = ""
        txtNewQty.Text = ""
        txtOldQty.Text = ""
        cboOldItemStatus.DataSource = Nothing

        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Full reset that also clears the old location and puts focus there, because the barcode
    ''' lookup and status list both depend on it.
    ''' </summary>
    Public Sub ClearTXT()
        txtBarcode.Text = ""
        txtSku_ID.Text = ""
        txtSKU_Name.Text = ""
        txtOldLocation.Text = ""
        txtNewLocation.Text = ""
        txtNewQty.Text = ""
        txtOldQty.Text = ""
        cboOldItemStatus.DataSource = Nothing

        txtOldLocation.Focus()
    End Sub

    Private Sub btnMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Available quantity is the summed Qty_Bal minus the summed ReserveQty over rows with the
    ''' selected status. Example: two rows of that status with balances 8 and 4 and reservations 2
    ''' and 0 give 12 - 2 = 10.
    ''' </summary>
    Private Sub cboOldItemStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOldItemStatus.SelectedIndexChanged

        Try
            ' Guards against a cleared list, set to Nothing by the clear routines.
            If cboOldItemStatus.DataSource Is Nothing Then
                Exit Sub

            End If
            Dim Qty_Balance As Double = 0
            Dim ReserveQty As Double = 0
            Dim dt As New DataTable

            dt = cboOldItemStatus.DataSource
            If dt.Rows.Count > 0 Then
                Qty_Balance = dt.Compute("SUM(Qty_Bal)", "ItemStatus_Index = '" & cboOldItemStatus.SelectedValue & "'").ToString
                ReserveQty = dt.Compute("SUM(ReserveQty)", "ItemStatus_Index = '" & cboOldItemStatus.SelectedValue & "'").ToString
                txtOldQty.Text = (Qty_Balance - ReserveQty).ToString
                txtNewLocation.Focus()
            Else
                ' An empty table shows 0, which btnSave_Click then rejects.
                txtOldQty.Text = "0"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists every item status, not only those held at a location; members are set before the data
    ''' source so the binding uses them from the start.
    ''' </summary>
    Private Sub LoadNewItemStatus()
        Try
            Dim dsItemStatus As New DataSet
            Dim objBusiness As New WebReference.Business_Layer
            dsItemStatus = objBusiness.getItemStatus(objBusiness_User, "")
            With cboNewItemStatus
                .DisplayMember = "ItemStatus_Id"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dsItemStatus.Tables(0)
            End With
        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Lists only the statuses this SKU has at the old location, looked up by alias text; binding a
    ''' non-empty table usually selects the first row, which fills the old quantity through the
    ''' selection handler.
    ''' </summary>
    Private Sub LoadOldItemStatus()
        Try
            Dim dsItemStatus As New DataSet
            Dim objBusiness As New WebReference.Business_Layer
            Dim dtItemStatus As New DataTable
            dsItemStatus = objBusiness.GetItemStatusBySKU_Location(Me.objBusiness_User, _SKU_Index, Me.txtOldLocation.Text.Trim, "", "")
            dtItemStatus = dsItemStatus.Tables(0)
            ' An empty table is still bound so the list holds no stale statuses from a previous
            ' item before the user is sent back to the old location.
            If dsItemStatus.Tables(0).Rows.Count = 0 Then
                With cboOldItemStatus
                    .DisplayMember = "ItemStatus_Id"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dtItemStatus
                End With
                _MsgAlert.ShowMessage("ไม่พบสินค้านี้ในตำแหน่ง " & Me.txtOldLocation.Text)
                Me.txtOldLocation.Text = ""
                Me.txtOldLocation.Focus()
            Else
                With cboOldItemStatus
                    .DisplayMember = "ItemStatus_Id"
                    .ValueMember = "ItemStatus_Index"
                    .DataSource = dtItemStatus
                End With
                Me.txtNewLocation.Focus()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the SKU by old location and barcode. With more than one match a picker form chooses
    ''' one, exactly one match is used directly, and no match alerts, clears the barcode and returns
    ''' False.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            Dim pstr_Barcode As String = Me.txtBarcode.Text.Trim ''Barcode SKU

            Dim obj As New WebReference.Business_Layer
            If pstr_Barcode = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                Me.txtBarcode.Text = ""
                Me.txtBarcode.Focus()

                Return False
            Else
                Dim strSql As String = ""
                Dim dt As New DataTable
                Dim ds As New DataSet
                ds = obj.GetLoadingSku(Me.objBusiness_User, Me.txtOldLocation.Text.Trim, Me.txtBarcode.Text.Trim)
                dt = ds.Tables(0)
                If dt.Rows.Count > 1 Then
                    ' The picker runs modally, so its SKU fields are read only after it closes and
                    ' before it is disposed.
                    Dim frm As New LP_frmSkuMappingLocation
                    frm.objBusiness_User = Me.objBusiness_User
                    frm.Barcode = Me.txtBarcode.Text
                    frm.Location_Alias = Me.txtOldLocation.Text
                    frm.ShowDialog()
                    Me.txtSku_ID.Text = frm.Sku_Id
                    Me.lblPackage.Text = frm.Package_Name
                    Me.txtSKU_Name.Text = frm.Sku_Name
                    Me._SKU_Index = frm.Sku_Index
                    frm.Dispose()
                    Me.txtNewQty.Focus()
                ElseIf dt.Rows.Count = 1 Then
                    Dim dr As DataRow
                    dr = dt.Rows(0)
                    ''Get SKU_Index
                    _SKU_Index = dr.Item("Sku_Index").ToString
                    ''Set SKU_ID
                    Me.txtSku_ID.Text = dr.Item("Sku_Id").ToString
                    ''Set SKU_Name
                    Me.txtSKU_Name.Text = dr.Item("sku_Name").ToString
                    Me.txtNewQty.Focus()

                Else
                    _MsgAlert.ShowMessage("ไม่พบบาร์โค้ดในระบบ กรุณา Map Barcode")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns False as soon as either alias does not resolve; GetLocation_Index has already shown
    ''' the not-found alert.
    ''' </summary>
    Private Function CheckReLocation() As Boolean
        _Location_Index_Old = GetLocation_Index(txtOldLocation.Text.Trim)
        If _Location_Index_Old = "" Then Return False
        _Location_Index_New = GetLocation_Index(txtNewLocation.Text.Trim)
        If _Location_Index_New = "" Then Return False
        Return True
    End Function


#Region "GetLocation_Index"

    ''' <summary>
    ''' Builds an extra AND clause for the server query and doubles single quotes so an alias such
    ''' as A'1 becomes the literal 'A''1'. Returns the first matching row's index, or an empty
    ''' string after an alert when none match.
    ''' </summary>
    Private Function GetLocation_Index(ByVal pstrLocation_Alias As String) As String
        Dim obj As New WebReference.Business_Layer
        Dim ds As New DataSet
        Dim dt As New DataTable

        ds = New DataSet
        dt = New DataTable

        ''Get Location_Index
        ds = objBusiness_Layer.GetLocationStrAnd(objBusiness_User, " AND Location_Alias = '" & pstrLocation_Alias.Replace("'", "''") & "'")
        dt = ds.Tables(0)

        ''Check Result
        If dt.Rows.Count = 0 Then
            _MsgAlert.ShowMessage("ไม่พบตำแหน่ง : " & pstrLocation_Alias)
            Return ""
        Else
            Return ds.Tables(0).Rows(0).Item("Location_Index").ToString
        End If

    End Function

#End Region

    ''' <summary>
    ''' Same query as GetLocation_Index, but only reports whether the alias exists, alerting when it
    ''' does not.
    ''' </summary>
    Private Function Checking_Location(ByVal pstrLocation_Alias As String) As Boolean

        Try
            Dim obj As New WebReference.Business_Layer
            Dim ds_Location As New DataSet
            Dim dt_Location As New DataTable

            ds_Location = objBusiness_Layer.GetLocationStrAnd(objBusiness_User, " AND Location_Alias = '" & pstrLocation_Alias.Replace("'", "''") & "'")
            dt_Location = ds_Location.Tables(0)

            If dt_Location.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบตำแหน่ง : " & pstrLocation_Alias)
                Return False
            End If

            Return True
        Catch Ex As Exception
            Throw Ex
        End Try

    End Function
#Region "DocumentType"
    ''' <summary>
    ''' In Offline mode the table stays empty, so the document-type list binds with no rows and no
    ''' selection.
    ''' </summary>
    Private Sub LoadDocumentType(ByVal pintProcess_ID As Integer)
        Try
            Dim dtDocument As New DataTable
            Dim ds As New DataSet
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online

                    Dim objBusiness_Layer As New WebReference.Business_Layer
                    ds = objBusiness_Layer.GetDocumentTypeList(Me.objBusiness_User, pintProcess_ID, "")
                    dtDocument = ds.Tables(0)

            End Select

            cboDocument_Type.ValueMember = "DocumentType_Index"
            cboDocument_Type.DisplayMember = "Description"
            cboDocument_Type.DataSource = dtDocument

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Appends a dash and moves the caret to the end so further typed characters follow it.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtBarcode.Text += "-"
        txtBarcode.SelectionStart = txtBarcode.Text.Length
        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' The old location is required first because the SKU lookup and the status list are both
    ''' filtered by it.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        If AccessKey(e) Then


            Try
                If txtOldLocation.Text = "" Then
                    _MsgAlert.ShowMessage("โปรดระบุตำแหน่ง")
                    txtOldLocation.Focus()
                    Exit Try
                End If



                If txtBarcode.Text = "" Then
                    _MsgAlert.ShowMessage("โปรดใส่Barcode")
                    txtBarcode.Focus()
                    Exit Try
                End If


                ' LoadOldItemStatus runs after the barcode check whatever its result, using
                ' whatever _SKU_Index then holds.
                Checking_Barcode()
                LoadOldItemStatus()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub



    ''' <summary>
    ''' Handles KeyPress despite its name; it resolves the SKU again when no SKU ID is shown, then
    ''' validates the new location before moving focus to the quantity.
    ''' </summary>
    Private Sub txtNewLocation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewLocation.KeyPress
        If AccessKey(e) Then
            Try
                If txtSku_ID.Text = "" AndAlso Not Checking_Barcode() Then
                    Exit Try
                End If

                If Checking_Location(txtNewLocation.Text) = False Then
                    txtNewLocation.Text = ""
                    txtNewLocation.Focus()
                    Exit Try
                End If

                txtNewQty.Focus()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter in the quantity box submits through the same checks as the Save button.
    ''' </summary>
    Private Sub txtNewQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewQty.KeyPress
        If AccessKey(e) Then
            btnSave_Click(sender, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A valid old location clears all later inputs, since the SKU, statuses and quantity depend on
    ''' it.
    ''' </summary>
    Private Sub txtOldLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOldLocation.KeyPress
        If AccessKey(e) Then
            Try
                If Checking_Location(txtOldLocation.Text) = False Then
                    txtOldLocation.Text = ""
                    txtOldLocation.Focus()
                    Exit Try
                End If
                ClearTXTExceptOldLoc()
                txtBarcode.Focus()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub lblOldLoc_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOldLoc.ParentChanged

    End Sub

    ''' <summary>
    ''' Starts a fresh relocation from the old-location step.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearTXT()
    End Sub
End Class
