Imports System.Linq

Public Class frmLoadingCrossDock
    ''' <summary>
    ''' Shared alert dialog that is reused for every message this form shows.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Web service proxy: every lookup and save in this form goes through it, passing the session
    ''' held in _objBusiness_User.
    ''' </summary>
    Dim objBusiness_Layer As New WebReference.Business_Layer
    Dim _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Result of the last Check_SO lookup. CheckConfirmSO passes it to both insert calls, so an
    ''' order must have been loaded before a quantity is confirmed.
    ''' </summary>
    Dim DsSO As DataSet
    Dim Ds_Chk_GUID As DataSet
    ''' <summary>
    ''' Tag fields parsed by _modTAG.ConvertTAG from the scanned text. Only row 0 is read (Pack, So,
    ''' Sku_Index, Barcode_No, Qty).
    ''' </summary>
    Dim Dt_Barcode As New DataTable
    Dim DtInsert As New DataTable
    ''' <summary>
    ''' Fallback cap for the typed quantity. txtTotal_Qty_KeyDown uses it only when _QtyChk is not
    ''' positive.
    ''' </summary>
    Dim _Total_Qty As Double = 0.0
    ''' <summary>
    ''' Quantity carried by the last accepted barcode. It is the upper limit for what the user may
    ''' type.
    ''' </summary>
    Dim _QtyChk As Double = 0.0
    Dim _ChkErr As String = String.Empty
    Dim _ChkLoad As String = String.Empty
    Dim _ChkCount As Integer = 0
    ''' <summary>
    ''' Picks the save path in CheckConfirmSO. Check_Barcode sets it False, which selects the path
    ''' that also inserts the order and confirms the withdraw.
    ''' </summary>
    Dim _ChkBarCode As Boolean = False
    ''' <summary>
    ''' Barcode number accepted by Check_Barcode and not yet saved. It is cleared after a successful
    ''' save.
    ''' </summary>
    Dim _GUID As String = String.Empty
    ''' <summary>
    ''' Set in KeyDown and read by the KeyPress that follows for the same key, because KeyPress only
    ''' sees the character and not the key code.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    Dim _Sku_Index_where As String = String.Empty
    ''' <summary>
    ''' Sales order index matched by the last accepted barcode. btnConfirm updates this order.
    ''' </summary>
    Dim _SalesOrder_Index_update As String = String.Empty
    ''' <summary>
    ''' Becomes "OK" only after a withdraw is saved. Until then btnConfirm does nothing.
    ''' </summary>
    Dim _Chk As String = String.Empty

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    Private Sub frmLoadingCrossDock_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts focus back on the sales order box whenever the form is activated, because choosing
        ' the order is the first step of the scan sequence.
        cboSO_No.Focus()
    End Sub

    Private Sub frmLoadingCrossDock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _ChkLoad = "Load"
        ' Starts cleared so that Confirm stays inactive until a withdraw has been saved.
        _Chk = ""

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try

            ' Both conditions must hold: a barcode has matched an order, and a save has succeeded.
            ' Otherwise the click does nothing and shows no message.
            If _SalesOrder_Index_update <> "" And _Chk = "OK" Then
                If objBusiness_Layer.Update_tb_SalesOrder(_objBusiness_User, _SalesOrder_Index_update) = False Then
                    _MsgAlert.ShowMessage("เกิดข้อผิดพลาด ไม่สามารถยืนยันข้อมูลได้ !")
                    Exit Sub
                Else
                    _MsgAlert.ShowMessage("ยืนยันข้อมูลเรียบร้อย")
                End If
            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub cboSO_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSO_No.KeyPress
        Try
            ' Apostrophes are stripped before the blank test, so text made only of quotes counts
            ' as empty and no lookup runs.
            If CheckKeyPress(cboSO_No.Text.Replace("'", "").Trim, e) = True Then
                ' The non-empty "Clear" argument makes Check_SO reset the later fields and move
                ' focus to the vehicle box.
                Call Check_SO("Clear")
            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub txtVehicle_License_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVehicle_License_No.KeyPress
        Try
            If CheckKeyPress(txtVehicle_License_No.Text.Replace("'", "").Trim, e) = True Then
                ' Second step: looks up the vehicle and fills in the driver name.
                Call Check_VLN()
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If CheckKeyPress(txtBarcode.Text.Replace("'", "").Trim, e) = True Then
                ' Third step: parses and validates the scanned tag.
                Call Check_Barcode()
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub txtTotal_Qty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotal_Qty.KeyDown
        Try
            nonNumberEntered = False
            ' Top-row digits, keypad digits and Backspace pass. Any other key, Enter included,
            ' sets the flag, so the KeyPress handler suppresses its character.
            If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
                If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                    If e.KeyCode <> Keys.Back Then
                        nonNumberEntered = True
                    End If
                End If
            End If

            ' Everything below runs only when CheckKey accepts the key and the box is not empty.
            If CheckKey(txtTotal_Qty.Text, e) = True Then
                ' Val gives 0 for zero, blank or non-numeric text, so all three just reselect the
                ' box.
                If Val(txtTotal_Qty.Text) = 0 Then
                    txtTotal_Qty.SelectAll()
                    txtTotal_Qty.Focus()
                    Exit Sub
                End If

                If txtBarcode.Text.Replace("'", "").Trim = "" Then
                    txtBarcode.SelectAll()
                    txtBarcode.Focus()
                    Exit Sub
                End If

                Dim Qty_Stock As Double = CDbl(txtTotal_Qty.Text)
                ' The barcode quantity is the cap when it is positive, otherwise _Total_Qty is.
                ' For example, a tag with Qty 10 rejects 12 but accepts 10 or 3. If both are 0,
                ' any positive quantity passes.
                If _QtyChk > 0 Then
                    If Qty_Stock > _QtyChk Then
                        _MsgAlert.ShowMessage("จำนวนเกิน ! จำนวนที่สามารถป้อนได้ '" & _QtyChk & "'")
                        txtTotal_Qty.SelectAll()
                        txtTotal_Qty.Focus()
                        Exit Sub
                    End If
                ElseIf _Total_Qty > 0 Then
                    If Qty_Stock > _Total_Qty Then
                        _MsgAlert.ShowMessage("จำนวนเกิน ! จำนวนที่สามารถป้อนได้ '" & _Total_Qty & "'")
                        txtTotal_Qty.SelectAll()
                        txtTotal_Qty.Focus()
                        Exit Sub
                    End If
                End If

                Call CheckConfirmSO()
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub txtTotal_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal_Qty.KeyPress
        ' Cancels the character that the preceding KeyDown flagged as non-numeric.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

#Region "FUNCTION"
    ''' <summary>
    ''' After a Yes, saves the withdraw for the current barcode. When _ChkBarCode is True it only
    ''' inserts the withdraw. When False it inserts the order with the vehicle number, then the
    ''' withdraw, then confirms it, stopping at the first failure. The order list is then reloaded,
    ''' and the fields are cleared only on success so a failed entry can be retried.
    ''' </summary>
    Private Sub CheckConfirmSO()
        Try
            _MsgConfirm.SetMessage("ต้องการจ่ายสินค้านี้หรือไม่?")
            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                Dim _Saved As Boolean = False

                If _ChkBarCode = True Then
                    _modTAG.pWithdraw_Index = objBusiness_Layer.InsertData_tb_Withdraw(_objBusiness_User, DsSO, _GUID, CDbl(txtTotal_Qty.Text.Replace("'", "").Trim), _Sku_Index_where)
                    ' An empty index returned by the insert means the insert failed.
                    If _modTAG.pWithdraw_Index = String.Empty Then
                        _MsgAlert.ShowMessage("เกิดข้อผิดพลาด ไม่สามารถบันทึกข้อมูลได้ !")
                    Else
                        _Saved = True
                    End If
                Else
                    If objBusiness_Layer.Insert_OrderIxlanor(_objBusiness_User, DsSO, _GUID, _Sku_Index_where, txtVehicle_License_No.Text.Replace("'", "").Trim) = True Then

                        _modTAG.pWithdraw_Index = objBusiness_Layer.InsertData_tb_Withdraw(_objBusiness_User, DsSO, _GUID, CDbl(txtTotal_Qty.Text.Replace("'", "").Trim), _Sku_Index_where)
                        If _modTAG.pWithdraw_Index = String.Empty Then
                            _MsgAlert.ShowMessage("เกิดข้อผิดพลาด ไม่สามารถบันทึกข้อมูลได้ !")
                        Else
                            If objBusiness_Layer.ConfirmWithdraw_Ixlanor(_objBusiness_User, _modTAG.pWithdraw_Index) = False Then
                                _MsgAlert.ShowMessage("เกิดข้อผิดพลาด ไม่สามารถยืนยันข้อมูลได้ !")
                            Else
                                _Saved = True
                            End If
                        End If

                    Else
                        _MsgAlert.ShowMessage("เกิดข้อผิดพลาด ไม่สามารถบันทึกข้อมูลได้ !")
                    End If
                End If

                ' The empty argument reloads the combo and grid without clearing any fields, so
                ' the vehicle and driver stay filled for the next scan.
                Call Check_SO("")

                If _Saved = True Then
                    _Chk = "OK"
                    _GUID = String.Empty
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""
                End If

            End If


        Catch ex As Exception
            ' Rethrown to the key handler that called this, which shows the message.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when ModFunction.AccessKeyEnt accepts the key and the text is not empty.
    ''' Otherwise control falls out of the function, which returns the default False.
    ''' </summary>
    Private Function CheckKey(ByVal strControl As String, ByVal e As KeyEventArgs) As Boolean
        Try
            If ModFunction.AccessKeyEnt(e) = True Then
                Return CheckTxt(strControl)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' KeyPress counterpart of CheckKey, using ModFunction.AccessKey.
    ''' </summary>
    Private Function CheckKeyPress(ByVal strControl As String, ByVal e As KeyPressEventArgs) As Boolean
        Try

            If ModFunction.AccessKey(e) = True Then
                Return CheckTxt(strControl)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Function CheckTxt(ByVal strChk As String) As Boolean
        Try
            If strChk = "" Then
                Return False
            Else
                Return True
            End If

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads the rows from VIEW_LoadingCrossDock whose SalesOrder_No contains the typed text and
    ''' whose Status is 2, then rebinds the combo and the grid. With no rows it shows an alert,
    ''' binds the empty table to the grid, and resets the fields.
    ''' </summary>
    Private Sub Check_SO(ByVal TypeClear As String)
        Try
            ' Quotes are doubled to keep the text inside the SQL literal. The LIKE with wildcards
            ' on both sides means typing "123" matches every order number that contains it.
            DsSO = objBusiness_Layer.GetDataTableFromDB(_objBusiness_User, "VIEW_LoadingCrossDock", "*", "SalesOrder_No Like '%" & cboSO_No.Text.Replace("'", "''") & "%' And Status=2")

            If DsSO.Tables(0).Rows.Count > 0 Then

                DtInsert = DsSO.Tables(0)

                ' BindCboSO either returns True or throws, and a throw lands in the Catch below.
                If BindCboSO(DsSO) Then

                    ' The table style's mapping name must equal the table name, or the grid
                    ' ignores the style.
                    grdLoadingItem.TableStyles(0).MappingName = DsSO.Tables(0).TableName
                    grdLoadingItem.DataSource = DsSO.Tables(0)
                    ' Only the key handler passes a non-empty value. The refresh after a save
                    ' passes "", which keeps the entered fields.
                    If TypeClear <> "" Then
                        Call ClearTxt("SO_PASS")
                    End If
                End If
            Else
                _MsgAlert.ShowMessage("ไม่พบข้อมูล : " & cboSO_No.Text)
                grdLoadingItem.TableStyles(0).MappingName = DsSO.Tables(0).TableName
                grdLoadingItem.DataSource = DsSO.Tables(0)
                Call ClearTxt("SO_FAIL")
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a distinct table of SalesOrder_No and SalesOrder_Index pairs, so an order with
    ''' several loading rows appears once in the combo.
    ''' </summary>
    Private Function BindCboSO(ByVal DsData As DataSet) As Boolean
        Try
            Dim dt As New DataTable
            dt = DsData.Tables(0).DefaultView.ToTable(True, "SalesOrder_No", "SalesOrder_Index")

            With cboSO_No
                ' The old source is detached before DisplayMember and ValueMember are reassigned,
                ' and the new source is set last.
                If Not .DataSource Is Nothing Then
                    .DataSource = Nothing
                End If

                .DisplayMember = "SalesOrder_No"
                .ValueMember = "SalesOrder_Index"
                .DataSource = dt
            End With
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub Check_VLN()
        Try
            ' Exact match on Vehicle_Id. Only the first row's Employee_name is used.
            Dim ds As DataSet = objBusiness_Layer.GetDataTableFromDB(_objBusiness_User, "VIEW_Vihicle", "*", "Vehicle_Id='" & Me.txtVehicle_License_No.Text.Replace("'", "''") & "' ")
            If ds.Tables(0).Rows.Count > 0 Then
                Me.txtEmployee_name.Text = ds.Tables(0).Rows(0).Item("Employee_name").ToString
                Call ClearTxt("VLN_PASS")
            Else
                _MsgAlert.ShowMessage("ไม่พบทะเบียนรถ : " & Me.txtVehicle_License_No.Text)
                Call ClearTxt("VLN_FAIL")
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in order: Pack "1" is rejected, So must be non-empty, tb_SalesOrder must hold a
    ''' row whose Str2 equals So, and the Barcode_No must not already appear in
    ''' VIEW_CheckStock_By_Condition. On a pass it stores the GUID, quantity and order index, shows
    ''' the quantity, and moves focus to the quantity box.
    ''' </summary>
    Private Sub Check_Barcode()
        Try
            Dim _Pack As String = String.Empty
            Dim _So As String = String.Empty
            Dim _NameSO As String = String.Empty
            Dim _SalesOrder_Index As String = String.Empty

            Dt_Barcode = _modTAG.ConvertTAG(txtBarcode.Text)
            If Dt_Barcode.Rows.Count > 0 Then

                _Pack = Dt_Barcode.Rows(0).Item("Pack").ToString

                If _Pack = "1" Then
                    _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                    Call ClearTxt("Barcode_FAIL")
                    Exit Sub
                End If

                _So = Dt_Barcode.Rows(0).Item("So").ToString

                Dim _Dt As New DataTable

                If _So <> String.Empty Then
                    ' Stored before the order lookup, so it keeps this barcode's value even if the
                    ' barcode is rejected later.
                    _Sku_Index_where = Dt_Barcode.Rows(0).Item("Sku_Index").ToString
                    _Dt = New DataTable
                    ' The LIKE narrows the rows in the database. The RowFilter on Str2 below then
                    ' keeps only exact matches.
                    _Dt = objBusiness_Layer.GetDataTableFromDB(_objBusiness_User, "tb_SalesOrder", "*", "SalesOrder_No Like '%" & _So.Replace("'", "''") & "%' ").Tables(0)
                    _Dt.DefaultView.RowFilter = "Str2 = '" & _So.Replace("'", "''") & "'"
                    _Dt = _Dt.DefaultView.ToTable()
                    If _Dt.Rows.Count > 0 Then
                        _NameSO = _Dt.Rows(0).Item("Str2").ToString

                        If _NameSO IsNot Nothing Then


                            ' The comparison ignores case.
                            If _NameSO.ToUpper <> _So.ToUpper Then
                                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                                Call ClearTxt("Barcode_FAIL")
                                Exit Sub

                            Else
                                ' Set before the GUID check, so a barcode rejected as already
                                ' received still changes the order that Confirm will update.
                                _SalesOrder_Index_update = _Dt.Rows(0).Item("SalesOrder_Index").ToString
                                Dim strGUID As String = Dt_Barcode.Rows(0).Item("Barcode_No").ToString
                                If strGUID <> "" And strGUID IsNot Nothing Then
                                    Ds_Chk_GUID = objBusiness_Layer.GetDataTableFromDB(_objBusiness_User, "VIEW_CheckStock_By_Condition", "*", "GUID='" & strGUID.Replace("'", "''") & "' ")
                                    ' A GUID already present in this view means the barcode has
                                    ' been received before.
                                    If Ds_Chk_GUID.Tables(0).Rows.Count > 0 Then
                                        _MsgAlert.ShowMessage("บาร์โค้ดสินค้านี้รับไปแล้ว")
                                        Call ClearTxt("Barcode_FAIL")
                                        Exit Sub
                                    Else
                                        _GUID = strGUID
                                        ' The tag quantity pre-fills the box and becomes the cap
                                        ' checked in txtTotal_Qty_KeyDown.
                                        _QtyChk = CDbl(Dt_Barcode.Rows(0).Item("Qty"))
                                        txtTotal_Qty.Text = _QtyChk
                                        ' False selects the full path in CheckConfirmSO: insert
                                        ' order, insert withdraw, confirm.
                                        _ChkBarCode = False
                                        Call ClearTxt("Barcode_PASS")
                                    End If

                                Else
                                    _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                                    Call ClearTxt("Barcode_FAIL")
                                    Exit Sub
                                End If

                            End If

                        Else
                            _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                            Call ClearTxt("Barcode_FAIL")
                            Exit Sub
                        End If
                    Else
                        _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                        Call ClearTxt("Barcode_FAIL")
                        Exit Sub
                    End If
                Else
                    _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                    Call ClearTxt("Barcode_FAIL")
                    Exit Sub
                End If

            Else
                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                Call ClearTxt("Barcode_FAIL")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Resets fields for each step. PASS cases move focus to the next input; FAIL cases clear the
    ''' later inputs and refocus or reselect the input that failed.
    ''' </summary>
    Private Sub ClearTxt(ByVal pCase As String)
        Try
            Select Case pCase

                Case "SO_PASS"
                    txtVehicle_License_No.Text = ""
                    txtEmployee_name.Text = ""
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""
                    txtVehicle_License_No.Focus()

                Case "SO_FAIL"
                    ' Clears the combo selection. The typed text may also be cleared by this,
                    ' depending on the combo style.
                    cboSO_No.SelectedIndex = -1
                    txtVehicle_License_No.Text = ""
                    txtEmployee_name.Text = ""
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""

                ' The barcode text is left as it is; only the quantity is cleared.
                Case "VLN_PASS"
                    txtBarcode.Focus()
                    txtTotal_Qty.Text = ""

                Case "VLN_FAIL"
                    txtVehicle_License_No.SelectAll()
                    txtVehicle_License_No.Focus()
                    txtEmployee_name.Text = ""
                    txtBarcode.Text = ""
                    txtTotal_Qty.Text = ""

                ' Only the barcode text is selected so a rescan overwrites it. The quantity and
                ' stored state are left untouched.
                Case "Barcode_FAIL"
                    txtBarcode.SelectAll()
                    txtBarcode.Focus()

                Case "Barcode_PASS"
                    txtTotal_Qty.Focus()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region
End Class
