''' <summary>
''' A Windows Forms dialog for editing one SKU's barcode, serial-number digit count, quantity per
''' pallet, unit dimensions, volume, weight and control-asset flag. The caller fills the public
''' properties before showing the form, the Load handler copies them into the controls, and
''' btnSave_Click validates the inputs, recomputes the volume through CalVolume and sends everything
''' to the web service's UpdateSKU. After a successful save, the barcode, asset flag and pallet
''' quantity properties are written back so the caller can read them once the form closes. KeyPress
''' handlers chain focus from field to field.
''' </summary>
Public Class LP_frmSKU_Edit_bk
    ''' <summary>
    ''' Both message forms are created once per dialog and reused by every validation path, so each
    ''' alert or confirmation reuses the same instance.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm

    ''' <summary>
    ''' The session object is passed unchanged as the first argument to UpdateSKU; the form never
    ''' reads its contents.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    ''' <summary>
    ''' Used only as the record key sent to UpdateSKU; the user cannot see or change it.
    ''' </summary>
    Private _SKU_Index As String = ""
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal value As String)
            _SKU_Index = value
        End Set
    End Property

    ''' <summary>
    ''' SKU_ID and SKU_Name are only copied into their text boxes on Load and are not sent on save.
    ''' </summary>
    Private _SKU_ID As String = ""
    Public Property SKU_ID() As String
        Get
            Return _SKU_ID
        End Get
        Set(ByVal value As String)
            _SKU_ID = value
        End Set
    End Property

    Private _SKU_Name As String = ""
    Public Property SKU_Name() As String
        Get
            Return _SKU_Name
        End Get
        Set(ByVal value As String)
            _SKU_Name = value
        End Set
    End Property

    Private _Barcode1 As String = ""
    Public Property Barcode1() As String
        Get
            Return _Barcode1
        End Get
        Set(ByVal value As String)
            _Barcode1 = value
        End Set
    End Property

    ''' <summary>
    ''' Shown in txtFlo5 and sent back to UpdateSKU as an integer.
    ''' </summary>
    Private _SN_Digit As Integer = 0
    Public Property SN_Digit() As Integer
        Get
            Return _SN_Digit
        End Get
        Set(ByVal value As Integer)
            _SN_Digit = value
        End Set
    End Property

    Private _QtyPerPallet As Double
    Public Property QtyPerPallet() As Double
        Get
            Return _QtyPerPallet
        End Get
        Set(ByVal value As Double)
            _QtyPerPallet = value
        End Set
    End Property

    Private _Unit_Width As Double
    Public Property Unit_Width() As Double
        Get
            Return _Unit_Width
        End Get
        Set(ByVal value As Double)
            _Unit_Width = value
        End Set
    End Property

    Private _Unit_Length As Double
    Public Property Unit_Length() As Double
        Get
            Return _Unit_Length
        End Get
        Set(ByVal value As Double)
            _Unit_Length = value
        End Set
    End Property

    Private _Unit_Height As Double
    Public Property Unit_Height() As Double
        Get
            Return _Unit_Height
        End Get
        Set(ByVal value As Double)
            _Unit_Height = value
        End Set
    End Property

    Private _Unit_Volume As Double
    Public Property Unit_Volume() As Double
        Get
            Return _Unit_Volume
        End Get
        Set(ByVal value As Double)
            _Unit_Volume = value
        End Set
    End Property

    Private _UnitWeight_Index As Double
    Public Property UnitWeight_Index() As Double
        Get
            Return _UnitWeight_Index
        End Get
        Set(ByVal value As Double)
            _UnitWeight_Index = value
        End Set
    End Property

    Private _IsControlAsset As Boolean
    Public Property IsControlAsset() As Boolean
        Get
            Return _IsControlAsset
        End Get
        Set(ByVal value As Boolean)
            _IsControlAsset = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the Back button is hidden on Load, so the form can only be left through a
    ''' successful save.
    ''' </summary>
    Private _IsControlData As Boolean = False
    Public Property IsControlData() As Boolean
        Get
            Return _IsControlData
        End Get
        Set(ByVal value As Boolean)
            _IsControlData = value
        End Set
    End Property

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Numeric properties are assigned straight to Text through implicit conversion, so a
    ''' QtyPerPallet of 24 appears as "24".
    ''' </summary>
    Private Sub SKU_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtSKU_ID.Text = Me.SKU_ID
            txtSKU_Name.Text = Me.SKU_Name
            txtBarcode1.Text = Me.Barcode1
            txtFlo5.Text = Me.SN_Digit
            txtQtyPerPallet.Text = Me.QtyPerPallet
            txtUnit_Width.Text = Me.Unit_Width
            txtUnit_Length.Text = Me.Unit_Length
            txtUnit_Height.Text = Me.Unit_Height
            txtUnit_Volume.Text = Me.Unit_Volume
            txtUnitWeight_Index.Text = Me.UnitWeight_Index
            chkIsControlAsset.Checked = Me.IsControlAsset

            If Me.IsControlData = True Then
                btnBack.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order. The first failing check shows an alert, focuses the
    ''' offending box and returns, so UpdateSKU is only reached when every numeric field parses.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtBarcode1.Text.Trim() = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                txtBarcode1.Focus()
                Return
            End If

            ' The 13-character length rule applies only while chkCheckBarcode13 is unchecked. For
            ' example, "12345" is rejected when the box is unchecked and accepted when it is
            ' checked.
            If chkCheckBarcode13.Checked = False Then
                If txtBarcode1.Text.Trim().Length() <> 13 Then
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode ให้มีความยาว 13 หลัก")
                    txtBarcode1.Focus()
                    Return
                End If
            End If

            ' A non-numeric entry is reset to "0", so pressing Save again passes this check unless
            ' the user types something invalid again.
            If Not IsNumeric(txtFlo5.Text.Trim) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนของ S/N เป็นตัวเลข ")
                txtFlo5.Text = "0"
                txtFlo5.Focus()
                Return
            End If

            If Not IsNumeric(txtQtyPerPallet.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อนจำนวนสินค้าต่อ Pallet เป็นตัวเลข")
                txtQtyPerPallet.Text = "0"
                txtQtyPerPallet.Focus()
                Return
            End If

            If Not IsNumeric(txtUnit_Width.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความกว้าง เป็นตัวเลข")
                txtUnit_Width.Text = "0"
                txtUnit_Width.Focus()
                Return
            End If

            If Not IsNumeric(txtUnit_Length.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความยาว เป็นตัวเลข")
                txtUnit_Length.Text = "0"
                txtUnit_Length.Focus()
                Return
            End If

            If Not IsNumeric(txtUnit_Height.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความสูง เป็นตัวเลข")
                txtUnit_Height.Text = "0"
                txtUnit_Height.Focus()
                Return
            End If

            If Not IsNumeric(txtUnitWeight_Index.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน น้ำหนัก เป็นตัวเลข")
                txtUnitWeight_Index.Text = "0"
                txtUnitWeight_Index.Focus()
                Return
            End If

            If txtQtyPerPallet.Text.Trim() = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนสินค้า/Pallet")
                txtQtyPerPallet.Text = ""
                txtQtyPerPallet.Focus()
                Return
            End If

            ' IsNumeric has already passed, so CDbl cannot fail here. "0" and "-5" are both
            ' rejected and the box is cleared.
            If CDbl(txtQtyPerPallet.Text.Trim()) <= 0 Then
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนสินค้า/Pallet ต้องมากกว่า 0")
                txtQtyPerPallet.Text = ""
                txtQtyPerPallet.Focus()
                Return
            End If

            ' The confirmation appears only when the asset flag is off. Answering Yes turns it on
            ' before the update, so the value sent reflects the answer.
            If chkIsControlAsset.Checked = False Then
                _MsgConfirm.SetMessage("ประเภทสินค้านี้ต้องระบุ S/N ตอนจ่ายออกด้วย ใช่หรือไม่")
                If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                    chkIsControlAsset.Checked = True
                Else
                    chkIsControlAsset.Checked = False
                End If
            End If
            ' The volume is recomputed from the current width, length and height, so the value
            ' sent matches the dimensions even if the user skipped the width box's LostFocus.
            CalVolume()

            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' CInt rounds instead of truncating, so an S/N digit entry of "5.6" is sent as 6 and
            ' "2.5" as 2. chkPack is sent as it stands and is not restored from any property on
            ' Load.
            objBusiness_Layer.UpdateSKU(Me.objBusiness_User, Me.SKU_Index, txtBarcode1.Text.Trim(), CInt(txtFlo5.Text), CDbl(txtQtyPerPallet.Text.Trim), CDbl(txtUnit_Width.Text), CDbl(txtUnit_Length.Text), CDbl(txtUnit_Height.Text), CDbl(txtUnit_Volume.Text), CDbl(txtUnitWeight_Index.Text), chkIsControlAsset.Checked, chkPack.Checked)

            ' Only these three properties are written back; the other properties keep the values
            ' the caller supplied.
            Me.Barcode1 = txtBarcode1.Text.Trim()
            Me.IsControlAsset = chkIsControlAsset.Checked
            Me.QtyPerPallet = CDbl(txtQtyPerPallet.Text.Trim())

            _MsgAlert.ShowMessage("แก้ไขข้อมูลรายละเอียดสินค้าเรียบร้อย")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the width box recomputes the volume on leaving it; edits to length or height are
    ''' reflected when the width box loses focus or on save.
    ''' </summary>
    Private Sub txtUnit_Width_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnit_Width.LostFocus
        Try
            CalVolume()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' CalVolume validates the three dimensions in turn; if one is not numeric, it resets that box
    ''' to "0", focuses it and leaves the volume unchanged. Exceptions are rethrown so the calling
    ''' handler shows them.
    ''' </summary>
    Private Sub CalVolume()
        Try
            If Not IsNumeric(txtUnit_Width.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความกว้าง เป็นตัวเลข")
                txtUnit_Width.Text = "0"
                txtUnit_Width.Focus()
                Return
            End If

            If Not IsNumeric(txtUnit_Length.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความยาว เป็นตัวเลข")
                txtUnit_Length.Text = "0"
                txtUnit_Length.Focus()
                Return
            End If

            If Not IsNumeric(txtUnit_Height.Text.Trim()) Then
                _MsgAlert.ShowMessage("กรุณาป้อน ความสูง เป็นตัวเลข")
                txtUnit_Height.Text = "0"
                txtUnit_Height.Focus()
                Return
            End If

            ' The volume is the product of the three dimensions; for example, width 2, length 3
            ' and height 4 give "24" in txtUnit_Volume.
            txtUnit_Volume.Text = CDbl(txtUnit_Width.Text) * CDbl(txtUnit_Length.Text.Trim()) * CDbl(txtUnit_Height.Text.Trim())
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub chkCheckBarcode13_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCheckBarcode13.CheckStateChanged
        ' This returns focus to the barcode box after the length rule is toggled, so the user can
        ' correct the barcode immediately.
        txtBarcode1.Focus()
    End Sub

    ''' <summary>
    ''' The dash is appended at the end of the barcode, and the caret is moved past it so typing
    ''' continues after the dash.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtBarcode1.Text &= "-"
        txtBarcode1.SelectionStart = txtBarcode1.Text.Length
        txtBarcode1.Focus()
    End Sub

    Private Sub txtBarcode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode1.KeyPress
        ' When AccessKey returns True for the pressed key, focus moves down the chain barcode,
        ' quantity per pallet, width, length, height, weight and then the barcode-length checkbox.
        If AccessKey(e) = True Then
            txtQtyPerPallet.Focus()
        End If
    End Sub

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
            ' The weight box is the last field in the chain, so focus moves to the barcode-length
            ' checkbox rather than wrapping back to the barcode.
            chkCheckBarcode13.Focus()
        End If
    End Sub

End Class
