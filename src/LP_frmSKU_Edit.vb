''' <summary>
''' Edits one SKU's pallet quantity, unit dimensions, weight and two control flags, and manages the
''' extra barcodes mapped to that SKU in a grid. The caller sets the public properties before
''' showing the form. On load the fields come either from those properties or, when Mapping_Barcode
''' is True, from the server through GetSkuDetail keyed by SKU_Index. Save validates the numbers,
''' recomputes volume with CalVolume, sends everything through UpdateSKU, then writes IsControlAsset
''' and QtyPerPallet back so the caller can read them after Close. Barcodes are added or deleted
''' through Business_Layer, and each change refreshes the grid through SearchBarcodeMapping.
''' </summary>
Public Class LP_frmSKU_Edit

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Private Prop"
    ''' <summary>
    ''' Both dialogs are created once with the form and reused for every alert and confirmation; the
    ''' confirmation's answer is read from its ShowDialog result.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' This session object is passed as the first argument of every Business_Layer call on this
    ''' form, so the caller should replace it through objBusiness_User before the form loads.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Selects the branch taken in SKU_Edit_Load: True fetches the SKU from the server, False uses
    ''' the values already set on the properties.
    ''' </summary>
    Private _Mapping_Barcode As Boolean = False
    ''' <summary>
    ''' Key sent to GetSkuDetail, UpdateSKU, GetDataBarcode_Mapping and InsertBarcodeMapping, so it
    ''' must be set before the form is shown.
    ''' </summary>
    Private _SKU_Index As String = ""
    ''' <summary>
    ''' Besides filling txtSKU_ID in property mode, this value is shown in the duplicate-barcode
    ''' confirmation. In server mode it is not refreshed from the loaded row, so that message shows
    ''' whatever the caller set.
    ''' </summary>
    Private _SKU_ID As String = ""
    Private _SKU_Name As String = ""
    Private _Barcode1 As String = ""
    Private _SN_Digit As Integer = 0
    Private _QtyPerPallet As Double
    Private _Unit_Width As Double
    Private _Unit_Length As Double
    Private _Unit_Height As Double
    Private _Unit_Volume As Double
    Private _UnitWeight_Index As Double
    Private _IsControlAsset As Boolean
    ''' <summary>
    ''' When True, the Back button is hidden on load, but only in the property-filled branch.
    ''' </summary>
    Private _IsControlData As Boolean = False
    Private _IsControlPack As Boolean
#End Region

#Region "Public Prop"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Public Property Mapping_Barcode() As Boolean
        Get
            Return _Mapping_Barcode
        End Get
        Set(ByVal Value As Boolean)
            _Mapping_Barcode = Value
        End Set
    End Property

    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
        End Set
    End Property

    Public Property SKU_ID() As String
        Get
            Return _SKU_ID
        End Get
        Set(ByVal Value As String)
            _SKU_ID = Value
        End Set
    End Property

    Public Property SKU_Name() As String
        Get
            Return _SKU_Name
        End Get
        Set(ByVal Value As String)
            _SKU_Name = Value
        End Set
    End Property

    Public Property Barcode1() As String
        Get
            Return _Barcode1
        End Get
        Set(ByVal Value As String)
            _Barcode1 = Value
        End Set
    End Property

    Public Property SN_Digit() As Integer
        Get
            Return _SN_Digit
        End Get
        Set(ByVal Value As Integer)
            _SN_Digit = Value
        End Set
    End Property

    Public Property QtyPerPallet() As Double
        Get
            Return _QtyPerPallet
        End Get
        Set(ByVal Value As Double)
            _QtyPerPallet = Value
        End Set
    End Property

    Public Property Unit_Width() As Double
        Get
            Return _Unit_Width
        End Get
        Set(ByVal Value As Double)
            _Unit_Width = Value
        End Set
    End Property

    Public Property Unit_Length() As Double
        Get
            Return _Unit_Length
        End Get
        Set(ByVal Value As Double)
            _Unit_Length = Value
        End Set
    End Property

    Public Property Unit_Height() As Double
        Get
            Return _Unit_Height
        End Get
        Set(ByVal Value As Double)
            _Unit_Height = Value
        End Set
    End Property

    Public Property Unit_Volume() As Double
        Get
            Return _Unit_Volume
        End Get
        Set(ByVal Value As Double)
            _Unit_Volume = Value
        End Set
    End Property

    Public Property UnitWeight_Index() As Double
        Get
            Return _UnitWeight_Index
        End Get
        Set(ByVal Value As Double)
            _UnitWeight_Index = Value
        End Set
    End Property

    Public Property IsControlAsset() As Boolean
        Get
            Return _IsControlAsset
        End Get
        Set(ByVal Value As Boolean)
            _IsControlAsset = Value
        End Set
    End Property

    Public Property IsControlData() As Boolean
        Get
            Return _IsControlData
        End Get
        Set(ByVal Value As Boolean)
            _IsControlData = Value
        End Set
    End Property

    Public Property IsControlPack() As Boolean
        Get
            Return _IsControlPack
        End Get
        Set(ByVal Value As Boolean)
            _IsControlPack = Value
        End Set
    End Property
#End Region

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub SKU_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The server branch does not call SearchBarcodeMapping, so the barcode grid stays
            ' empty until a barcode is added.
            If _Mapping_Barcode = True Then
                Call LoadingSkuDetail()
            Else
                txtSKU_ID.Text = SKU_ID
                txtSKU_Name.Text = SKU_Name
                ' Numeric properties are assigned to Text through implicit VB conversion, so the
                ' shown format follows the current culture.
                txtQtyPerPallet.Text = QtyPerPallet
                txtUnit_Width.Text = Unit_Width
                txtUnit_Length.Text = Unit_Length
                txtUnit_Height.Text = Unit_Height
                txtUnit_Volume.Text = Unit_Volume
                txtUnitWeight_Index.Text = UnitWeight_Index
                chkIsControlAsset.Checked = IsControlAsset
                If IsControlData = True Then
                    btnBack.Visible = False
                End If
                chkPack.Checked = IsControlPack
                ' Row index 0 and an empty barcode filter load every mapping for SKU_Index. No row
                ' is preselected, because SearchBarcodeMapping only moves to rows above 0.
                Call SearchBarcodeMapping(0, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The fields are checked in screen order. The first non-numeric one is reset to "0",
            ' gets focus, and the save stops before any server call.
            If Not IsNumeric(txtQtyPerPallet.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนสินค้าต่อ Pallet เป็นตัวเลข")
                txtQtyPerPallet.Text = "0"
                txtQtyPerPallet.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnit_Width.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความกว้าง เป็นตัวเลข")
                txtUnit_Width.Text = "0"
                txtUnit_Width.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnit_Length.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความยาว เป็นตัวเลข")
                txtUnit_Length.Text = "0"
                txtUnit_Length.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnit_Height.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความสูง เป็นตัวเลข")
                txtUnit_Height.Text = "0"
                txtUnit_Height.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnitWeight_Index.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน น้ำหนัก เป็นตัวเลข")
                txtUnitWeight_Index.Text = "0"
                txtUnitWeight_Index.Focus()
                Exit Sub
            End If
            If txtQtyPerPallet.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนสินค้า/Pallet")
                txtQtyPerPallet.Text = ""
                txtQtyPerPallet.Focus()
                Exit Sub
            End If
            ' Rewrites txtUnit_Volume from the three dimensions just before it is read for
            ' UpdateSKU, so the saved volume matches the saved dimensions. If CalVolume rejects a
            ' field it only returns, but those fields were already validated above.
            Call CalVolume()
            Dim wbc As New WebReference.Business_Layer
            ' Arguments are positional and must match UpdateSKU's parameter order; the empty
            ' string and 0 are sent as fixed values for the third and fourth parameters.
            wbc.UpdateSKU(objBusiness_User, SKU_Index, "", 0, CDbl(txtQtyPerPallet.Text.Trim), _
            CDbl(txtUnit_Width.Text), CDbl(txtUnit_Length.Text), CDbl(txtUnit_Height.Text), CDbl(txtUnit_Volume.Text), CDbl(txtUnitWeight_Index.Text), chkIsControlAsset.Checked, chkPack.Checked)
            ' Only these two properties are written back. The dimension and weight properties keep
            ' the values the caller passed in.
            IsControlAsset = chkIsControlAsset.Checked
            QtyPerPallet = CDbl(txtQtyPerPallet.Text.Trim)
            ' The form closes only when the update returns without an exception; any error is
            ' shown and the form stays open with the edits intact.
            _MsgAlert.ShowMessage("แก้ไขข้อมูลรายละเอียดสินค้าเรียบร้อย")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only leaving the width box recomputes volume. Edits to length or height show a stale volume
    ''' until width loses focus again or Save runs.
    ''' </summary>
    Private Sub txtUnit_Width_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnit_Width.LostFocus
        Try
            Call CalVolume()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Validates width, length and height in that order; on the first bad value it resets that box
    ''' to "0", focuses it and leaves the volume text unchanged. Otherwise volume = width × length ×
    ''' height / 1,000,000, e.g. 50 × 40 × 30 = 60,000, which gives 0.06.
    ''' </summary>
    Private Sub CalVolume()
        Try
            If Not IsNumeric(txtUnit_Width.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความกว้าง เป็นตัวเลข")
                txtUnit_Width.Text = "0"
                txtUnit_Width.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnit_Length.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความยาว เป็นตัวเลข")
                txtUnit_Length.Text = "0"
                txtUnit_Length.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtUnit_Height.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความสูง เป็นตัวเลข")
                txtUnit_Height.Text = "0"
                txtUnit_Height.Focus()
                Exit Sub
            End If

            txtUnit_Volume.Text = ((CDbl(txtUnit_Width.Text) * CDbl(txtUnit_Length.Text.Trim) * CDbl(txtUnit_Height.Text.Trim)) / 1000000)

        Catch ex As Exception
            ' Rethrows so the calling handler (the LostFocus handler or btnSave_Click) shows the
            ' message.
            Throw ex
        End Try
    End Sub

    Private Sub txtBarcode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AccessKey(e) = True Then
            txtQtyPerPallet.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Accepted key presses walk focus through quantity, width, length, height, weight, then the
    ''' barcode checkbox. Leaving width on the way also triggers CalVolume.
    ''' </summary>
    Private Sub txtQtyPerPallet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtyPerPallet.KeyPress
        If AccessKey(e) = True Then
            txtUnit_Width.Focus()
        End If
    End Sub

    Private Sub txtUnit_Width_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnit_Width.KeyPress
        If AccessKey(e) = True Then
            txtUnit_Length.Focus()
        End If
    End Sub

    Private Sub txtUnit_Length_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnit_Length.KeyPress
        If AccessKey(e) = True Then
            txtUnit_Height.Focus()
        End If

    End Sub

    Private Sub txtUnit_Height_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnit_Height.KeyPress
        If AccessKey(e) = True Then
            txtUnitWeight_Index.Focus()
        End If
    End Sub

    Private Sub txtUnitWeight_Index_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitWeight_Index.KeyPress
        If AccessKey(e) = True Then
            chkCheckBarcode13.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the first table of the returned DataSet. If several rows come back, each overwrites
    ''' the controls, so the last row wins. CStr and CBool throw on DBNull, and the exception is
    ''' rethrown to SKU_Edit_Load, which shows it.
    ''' </summary>
    Private Sub LoadingSkuDetail()
        Try
            Dim wbc As New WebReference.Business_Layer
            Dim ds As New DataSet
            Dim dt As New DataTable
            ds = wbc.GetSkuDetail(_objBusiness_User, _SKU_Index)
            dt = ds.Tables(0)
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtSKU_ID.Text = CStr(dr("Sku_Id"))
                    ' The name box is filled from the Str1 column, not from a column called
                    ' Sku_Name.
                    txtSKU_Name.Text = CStr(dr("Str1"))
                    txtQtyPerPallet.Text = CStr(dr("Qty_Per_Pallet"))
                    txtUnit_Width.Text = CStr(dr("Unit_Width"))
                    txtUnit_Length.Text = CStr(dr("Unit_Length"))
                    txtUnit_Height.Text = CStr(dr("Unit_Height"))
                    txtUnit_Volume.Text = CStr(dr("Unit_Volume"))
                    txtUnitWeight_Index.Text = CStr(dr("UnitWeight_Index"))
                    chkIsControlAsset.Checked = CBool(dr("IsControlAsset"))
                    chkPack.Checked = CBool(dr("IsControlPack"))
                Next
            Else
                _MsgAlert.ShowMessage("ไม่พบ Sku ในระบบ")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Mapping Ixlanor Barcode"

    ''' <summary>
    ''' Fetches mappings for SKU_Index filtered by pstr_barcode, rebinds the grid, restores the
    ''' selected row when possible, and shows the row count in lbl_count. Errors are shown here
    ''' rather than rethrown, so callers keep running.
    ''' </summary>
    Private Sub SearchBarcodeMapping(ByVal pintRow_Index As Integer, ByVal pstr_barcode As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim wbc As New WebReference.Business_Layer
            Dim ds As New DataSet
            Dim dt As New DataTable
            ds = wbc.GetDataBarcode_Mapping(objBusiness_User, pstr_barcode, SKU_Index)
            dt = ds.Tables(0)
            ' With no rows, focus goes to the barcode box so the first barcode can be scanned or
            ' typed straight away.
            If dt.Rows.Count = 0 Then
                Cursor.Current = Cursors.Default
                txtBarcode.Focus()
            End If
            ' The grid's first table style applies only when its MappingName equals the bound
            ' table's name, so it is updated to the name the server returned.
            grdBarcodeMapping.TableStyles(0).MappingName = dt.TableName
            grdBarcodeMapping.DataSource = dt
            If dt.Rows.Count > 0 Then
                ' The previous row is restored only when it is between 1 and the last index. For
                ' example, after deleting the last of 5 rows at index 4, the new count is 4, 4 >
                ' 3, and the grid stays on its default row.
                If pintRow_Index <= (dt.Rows.Count - 1) And pintRow_Index > 0 Then
                    grdBarcodeMapping.CurrentRowIndex = pintRow_Index
                End If
            End If
            lbl_count.Text = dt.Rows.Count.ToString
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Try
            Dim dt As New DataTable
            Dim wbc As New WebReference.Business_Layer
            ' The grid's bound table is reused, so the grid's current row number indexes dt.Rows
            ' directly to find the Map_ID to delete.
            dt = CType(grdBarcodeMapping.DataSource, DataTable)
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                _MsgConfirm.SetMessage("ท่านต้องการลบรายการนี้ ใช่หรือไม่")
                If _MsgConfirm.ShowDialog() = DialogResult.Yes Then
                    If wbc.DeleteBarcodeMapping(objBusiness_User, Integer.Parse(dt.Rows(grdBarcodeMapping.CurrentCell.RowNumber).Item("Map_ID").ToString())) = True Then
                        _MsgAlert.ShowMessage("ลบข้อมูลเรียบร้อย")
                        ' The refresh passes the current row index so the selection stays near the
                        ' deleted row when it is still in range.
                        Call SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, "")
                    Else
                        _MsgAlert.ShowMessage("ไม่สามารถลบข้อมูลได้")
                    End If
                End If
            End If
            ' Runs after any outcome, including a declined confirmation or an empty grid, so the
            ' form is ready for the next barcode.
            txtBarcode.Text = ""
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' When AccessKey accepts the key, an empty entry raises an alert and nothing is sent.
    ''' Otherwise the barcode is checked for duplicates, inserted, the grid is refreshed and the box
    ''' is cleared.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If AccessKey(e) = True Then
                If txtBarcode.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If
                Dim ds As New DataSet
                Dim dt As New DataTable
                Dim i_ckBarcode As Boolean = False
                Dim wbc As New WebReference.Business_Layer

                ' A True result means the barcode is already in use, and the user must confirm
                ' before it is inserted.
                i_ckBarcode = wbc.CheckMultiBarcode_Promotion(_objBusiness_User, "", txtBarcode.Text.Trim)
                If i_ckBarcode = True Then
                    _MsgConfirm.SetMessage("Barcode นี้ซ้ำกับ " & _SKU_ID & vbNewLine & " ท่านต้องการทำต่อ ใช่หรือไม่ ?")
                    If _MsgConfirm.ShowDialog = DialogResult.Yes Then
                        ' The insert's return value is not checked, so the grid refresh is the
                        ' only sign the mapping was stored.
                        wbc.InsertBarcodeMapping(objBusiness_User, SKU_Index, txtBarcode.Text.Trim)
                        Call SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, "")
                        txtBarcode.Text = ""
                        txtBarcode.Focus()
                    Else
                        txtBarcode.Text = ""
                        txtBarcode.Focus()
                        Exit Sub
                    End If
                Else
                    ' A barcode with no duplicate is inserted without a prompt, then handled the
                    ' same way as a confirmed duplicate.
                    wbc.InsertBarcodeMapping(objBusiness_User, SKU_Index, txtBarcode.Text.Trim)
                    Call SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, "")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
