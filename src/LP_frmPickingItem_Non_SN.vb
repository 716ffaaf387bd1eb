''' <summary>
''' A handheld picking form for items without serial numbers on one withdraw document. Scanning a
''' barcode makes Checking_Barcode query the service and fill the screen, storing the SKU, package
''' and expected-quantity fields. Confirming the location, by key press or the save button, runs
''' Save, which checks quantity and location and applies the pick to matching rows of Picking_Data,
''' saving each row through the service. Save needs an item scanned first and relies on the caller
''' having set Withdraw_Index, Withdraw_No and Picking_Data. ClearData resets the screen between
''' items, and the form closes once the service reports nothing left to pick.
''' </summary>
Public Class LP_frmPickingItem_Non_SN
    Dim _objBusiness_User As WebReference.Session = New WebReference.Session

    ''' <summary>
    ''' Passed to every service call as the key of the withdraw document, so the caller must set it
    ''' before the first scan.
    ''' </summary>
    Dim _Withdraw_Index As String = "" 'เลขที่ใบเบิก
    Dim _Withdraw_No As String = "" 'เลขที่ใบเบิก
    ''' <summary>
    ''' Save filters this table and writes Picking_Total_Qty and Withdrawitem_Status_Des into the
    ''' selected rows in place.
    ''' </summary>
    Dim _Picking_Data As New DataTable

    ''' <summary>
    ''' Set by Checking_Barcode and emptied by ClearData. Save treats an empty value as "nothing
    ''' scanned" and stops.
    ''' </summary>
    Dim _Current_SKU_Index As String = ""

    ''' <summary>
    ''' Sum of Qty_WithLocation for the scanned SKU at the location of the first returned row. Save
    ''' compares the ratio-converted quantity against it.
    ''' </summary>
    Dim _Current_Expect_Total_Qty As Double = 0

    ''' <summary>
    ''' Taken from the first returned row and sent to GetRatio in Save.
    ''' </summary>
    Dim _Current_Package_Index As String = ""
    Dim _SubR As String = ""

    Dim _CS_Name As String = ""

    ''' <summary>
    ''' While True, the first successful barcode check writes a start-of-picking log and then sets
    ''' it to False, so the log is written once per True.
    ''' </summary>
    Dim _Is_Start_Picking As Boolean = False

    ''' <summary>
    ''' One alert form and one confirm form are created per picking form and reused for every
    ''' message.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm

#Region "Property"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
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


    ''' <summary>
    ''' DataTable is a reference type, so the rows Save edits are the same rows the caller passed
    ''' in.
    ''' </summary>
    Public Property Picking_Data() As DataTable
        Get
            Return _Picking_Data
        End Get
        Set(ByVal value As DataTable)
            _Picking_Data = value
        End Set
    End Property

    Public Property SubR() As String
        Get
            Return _SubR
        End Get
        Set(ByVal value As String)
            _SubR = value
        End Set
    End Property

    Public Property CS_Name() As String
        Get
            Return _CS_Name
        End Get
        Set(ByVal value As String)
            _CS_Name = value
        End Set
    End Property

    Public Property Is_Start_Picking() As Boolean
        Get
            Return _Is_Start_Picking
        End Get
        Set(ByVal value As Boolean)
            _Is_Start_Picking = value
        End Set
    End Property

#End Region

    Private Sub PickingItemNonSN_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the withdraw number that the caller assigned before the form loaded.
        txtWithdraw_No.Text = _Withdraw_No
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        ' Acts only when AccessKey accepts the pressed key. Any exception, including those
        ' rethrown by Checking_Barcode, ends up in a message box.
        If AccessKey(e) Then
            Try
                If Checking_Barcode() Then

                    ' Moves focus to the location box, where the next accepted key press runs
                    ' Save.
                    txtLocation.Focus()

                    If _Is_Start_Picking Then
                        Dim objBusiness_Layer As New WebReference.Business_Layer
                        objBusiness_Layer.Insert_Log_Start_Picking(_objBusiness_User, _Withdraw_Index, _Withdraw_No)

                        _Is_Start_Picking = False
                    End If

                End If
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the service finds rows for the barcode and the SKU still has quantity
    ''' in status -9. Otherwise it shows an alert and, except for empty input, calls ClearData.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim searchValue As String = txtBarcode.Text.Trim

            If searchValue = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Model")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If

            Dim objBusiness_Layer As New WebReference.Business_Layer
            Dim oDS As New DataSet
            Dim oDT As New DataTable
            ' Only the first table of the returned DataSet is read.
            oDS = objBusiness_Layer.CheckWithdrawItemByBarcode1(_objBusiness_User, _Withdraw_Index, searchValue)
            oDT = oDS.Tables(0)

            If oDT.Rows.Count > 0 Then


                'Verify Flagหยืบด้ายยัง
                Dim totalLoc As Double = 0
                
                Dim verifyNotPick As String = ""
                ' Sums the quantity of rows with status -9 for the first row's SKU. When no row
                ' matches, Compute returns DBNull, whose text is empty, so totalLoc stays 0. For
                ' example, two such rows with 3 and 2 give "5", so totalLoc is 5.
                verifyNotPick = oDT.Compute("SUM(Qty_WithLocation)", "WithdrawItem_Location_Status = -9 AND SKU_Index = '" & oDT.Rows(0)("SKU_Index").ToString & "'").ToString
                If verifyNotPick <> "" Then
                    totalLoc = verifyNotPick
                End If

                ' A zero sum is handled as "already withdrawn": the screen is cleared and the scan
                ' is rejected.
                If totalLoc = 0 Then
                    _MsgAlert.ShowMessage("สินค้านี้ถูกเบิกไปแล้ว")
                    ClearData()
                    Return False
                End If

                ' Only the first returned row supplies the SKU, description, lot, location and
                ' package shown.
                _Current_SKU_Index = oDT.Rows(0)("SKU_Index").ToString
                txtSKU_ID.Text = oDT.Rows(0)("SKU_ID").ToString
                txtDes.Text = oDT.Rows(0)("sku_des").ToString

                txtPLot.Text = oDT.Rows(0)("PLot").ToString
              
                'คำนวณ Expect
                Dim tempFilter = ""
                ' Unlike the status check above, this filter has no status condition. Rows of 4
                ' and 6 for the same SKU and location give an expected quantity of 10.
                tempFilter = "SKU_Index = '" & oDT.Rows(0)("SKU_Index").ToString & "'"
                tempFilter &= " AND Location_Index = '" & oDT.Rows(0)("Location_Index").ToString & "'"


                txtExpect_Qty.Text = oDT.Compute("SUM(Qty_WithLocation)", tempFilter)

                ' Prefilling the quantity with the expected value lets Save's equality check pass
                ' unless the user edits it.
                txtQty.Text = txtExpect_Qty.Text
                _Current_Expect_Total_Qty = oDT.Compute("SUM(Qty_WithLocation)", tempFilter)

                lblExpect_UOM.Text = oDT.Rows(0)("OrderPack").ToString
                lblPick_UOM.Text = oDT.Rows(0)("OrderPack").ToString
                _Current_Package_Index = oDT.Rows(0)("Package_Index").ToString

                'ตำแหน่ง
                txtSysLocation.Text = oDT.Rows(0)("Location_Alias").ToString
                txtSubR.Text = oDT.Rows(0)("SubRoute_No").ToString

                'ผู้รับสินค้า

                txtCS_Name.Text = oDT.Rows(0)("CS_Name").ToString

            Else 'not found SKU
                _MsgAlert.ShowMessage("ไม่พบข้อมูลสินค้านี้")
                ClearData()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ClearData()

    End Sub

    Private Sub ClearData()
        _Current_SKU_Index = ""
        txtBarcode.Text = ""
        txtSKU_ID.Text = ""
        txtDes.Text = ""
        txtPLot.Text = ""

        txtExpect_Qty.Text = ""
        txtQty.Text = ""

        txtSysLocation.Text = ""
        txtLocation.Text = ""

        txtCS_Name.Text = ""

        txtBarcode.Focus()
    End Sub
 
    ''' <summary>
    ''' Checks run in this order: scanned SKU, quantity present, location present, quantity equals
    ''' expected, and location matches the system location. The first failure shows an alert, moves
    ''' focus and returns without saving anything.
    ''' </summary>
    Private Sub Save()

        Try

            If _Current_SKU_Index = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Model")
                txtBarcode.Focus()
                Return
            End If

            If txtQty.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน จำนวนที่ต้องการเบิก")
                txtQty.Focus()
                Return
            End If

            If txtLocation.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน ตำแหน่งที่ต้องการเบิกสินค้า")
                txtLocation.Focus()
                Return
            End If

            ' CDbl throws on non-numeric text. The exception goes to the calling handler, which
            ' shows it in a message box.
            If CDbl(txtQty.Text) <> CDbl(txtExpect_Qty.Text) Then
                _MsgAlert.ShowMessage("กรุณาระบุจำนวนที่เบิกให้เท่ากับ จำนวนที่คาดว่าจะเบิก")
                txtQty.Focus()
                Return
            End If

            ' The comparison ignores case. The entered location is trimmed, but the system
            ' location is used as shown.
            If txtSysLocation.Text.ToLower <> txtLocation.Text.Trim.ToLower Then
                _MsgAlert.ShowMessage("ตำแหน่งไม่ตรงกับระบบ")
                txtLocation.Text = ""
                txtLocation.Focus()
                Return
            End If

            Dim filter As String = ""
            filter = "SKU_Index = '" & _Current_SKU_Index & "'"
            ' Single quotes in scanned text are doubled so the DataTable expression stays well
            ' formed. Only rows with quantity still unpicked are selected.
            filter &= " AND Barcode1 = '" & txtBarcode.Text.Trim.Replace("'", "''") & "'"
            filter &= " AND Picking_Total_Qty < Total_Qty_WithLocation"
            filter &= " AND Location_Alias = '" & txtLocation.Text.Trim.Replace("'", "''") & "'"


            Dim Arr_Picking_Data_Row As DataRow() = _Picking_Data.Select(filter)
            If Arr_Picking_Data_Row.Length = 0 Then
                _MsgAlert.ShowMessage("สินค้านี้ถูกเบิกไปแล้ว")
                Return
            End If

            'Convert to Expect Unit
            Dim Expect_Total_Qty As Double = 0
            Dim Ratio As Double = 0

            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' A ratio of 0 means the SKU has no usable conversion for this package, so nothing is
            ' saved.
            Ratio = objBusiness_Layer.GetRatio(_objBusiness_User, _Current_SKU_Index, _Current_Package_Index)

            If Ratio = 0 Then
                _MsgAlert.ShowMessage("หน่วยของสินค้าในระบบผิดพลาด กรุณาแจ้งผู้ดูแลระบบ")
                Return
            End If

            ' With ratio 1 and quantity 10, the result is 10, which matches an expected total of
            ' 10. With ratio 12, the result is 120 and the pick is rejected as a unit mismatch.
            Expect_Total_Qty = Ratio * CDbl(txtQty.Text.Trim) 'แปลงเป็น Expect Unit

            If Expect_Total_Qty <> _Current_Expect_Total_Qty Then
                _MsgAlert.ShowMessage("หน่วยสินค้าไม่ถูกต้อง")
                Return
            End If

            ' Rows are taken in Select order. Each visited row is marked Picked and saved to the
            ' service. The loop stops at the first row whose unpicked quantity covers the remaining
            ' quantity.
            For Each row1 As DataRow In Arr_Picking_Data_Row
              
                ' Trace for a quantity of 10 over rows with 6 and 8 left: the first row is filled
                ' completely, leaving 4, and the second row gets 4 added, after which the loop
                ' exits.
                If CDbl(row1("Total_Qty_WithLocation")) - CDbl(row1("Picking_Total_Qty")) - Expect_Total_Qty >= 0 Then
                    row1("Picking_Total_Qty") += Expect_Total_Qty
                    'ยอดด้งยอดแล้ว เปลี่ยน Status
                    row1("Withdrawitem_Status_Des") = "Picked"
                    Expect_Total_Qty = 0

                    'Update Table Withdraw_Item
                    objBusiness_Layer.SavePickWithdrawItem(_objBusiness_User, Withdraw_Index, row1("WithdrawItem_Index").ToString, Withdraw_No)

                    Exit For
                Else
                    Expect_Total_Qty = Expect_Total_Qty - (CDbl(row1("Total_Qty_WithLocation")) - CDbl(row1("Picking_Total_Qty")))
                    row1("Picking_Total_Qty") = row1("Total_Qty_WithLocation")
                    'ยอดด้งยอดแล้ว เปลี่ยน Status
                    row1("Withdrawitem_Status_Des") = "Picked"

                    'Update Table Withdraw_Item
                    objBusiness_Layer.SavePickWithdrawItem(_objBusiness_User, Withdraw_Index, row1("WithdrawItem_Index").ToString, Withdraw_No)
                End If

            Next

            ' Asks the service for the quantity still to pick on the whole withdraw. Zero closes
            ' the form; any other value clears the screen for the next item.
            Dim PickingTotalQty As Double = objBusiness_Layer.GetPickingTotal_Qty(_objBusiness_User, Withdraw_Index)
            If PickingTotalQty = 0 Then
 
                _MsgAlert.ShowMessage("เบิกสินค้าเรียบร้อยแล้ว")
                Me.Close()
            Else
               
                _MsgAlert.ShowMessage("บันทึกข้อมูลการเบิกเรียบร้อย")
                ClearData()
            End If

           
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If AccessKey(e) Then
            Try
                ' Pressing an accepted key in the location box is the same as pressing the save
                ' button.
                Save()
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
            End Try
        End If
    End Sub

    Private Sub btnNonSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Errors raised by Save, such as failed service calls or bad numbers, are shown here
            ' as a message box.
            Save()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Closes the form without saving. Picks already saved through the service stay saved.
        Me.Close()
    End Sub

    Private Sub btnDash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Appends a dash to the barcode, puts the caret at the end and returns focus so scanning
        ' or typing can continue.
        txtBarcode.Text &= "-"
        txtBarcode.SelectionStart = txtBarcode.Text.Length
        txtBarcode.Focus()
    End Sub
End Class  
