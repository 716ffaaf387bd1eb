''' <summary>
''' Open transfer (move) orders. The chosen order's lines show SKU, qty, from and to location. Scanning
''' a line's new location confirms that line as moved; "ยืนยัน" then confirms the whole order, which
''' leaves the list.
''' </summary>
Partial Public Class frmTransferOrderMain

    ''' <summary>
    ''' One alert dialog instance is reused for every message on this screen.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    ''' <summary>
    ''' One confirm dialog is reused, and its text is set again before each use.
    ''' </summary>
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private _objBusiness_User As New WebReference.Session

    ''' <summary>
    ''' The session must be set before the form is shown, because Load queries the service with it.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private Sub frmTransferOrderMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the orders are loaded here. The lines arrive through
            ' cboTransfer_SelectedIndexChanged.
            Call LoadTransferOrder()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Binding the combo selects its first order, and SelectedIndexChanged then loads the lines.
    ''' </summary>
    Private Sub LoadTransferOrder()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' The filter is fixed, so only orders with Status 1 are listed.
            Dim dt As DataTable = objBusiness_Layer.GetTransferOrderList(objBusiness_User, " And Status = 1").Tables(0)
            ' Both are cleared first, so an empty result leaves an empty combo and grid rather
            ' than the previous order's lines.
            cboTransfer.DataSource = Nothing
            grdTransferItem.DataSource = Nothing
            If dt.Rows.Count > 0 Then
                ' ValueMember is set before DataSource, so SelectedValue already returns the index
                ' when binding raises SelectedIndexChanged.
                cboTransfer.ValueMember = "TransferStatus_Index"
                cboTransfer.DisplayMember = "TransferStatus_No"
                cboTransfer.DataSource = dt
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Sub

    Private Sub LoadTransferItem(ByVal pstrTransferStatus_Index As String, ByVal pintRow_Select As Integer)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' Single quotes in the index are doubled, so the value stays inside the quoted literal
            ' of the filter.
            Dim dt As DataTable = objBusiness_Layer.GetTransferOrderListDetailNoGroup(objBusiness_User, " And TransferStatus_Index = '" & pstrTransferStatus_Index.Replace("'", "''") & "'").Tables(0)
            ' The grid's first table style must carry the table's name, or its column layout is
            ' not applied.
            grdTransferItem.TableStyles(0).MappingName = dt.TableName
            grdTransferItem.DataSource = dt
            ' Out-of-range rows are ignored. For example, intRow 2 against 2 rows leaves the
            ' grid's default row.
            If dt.Rows.Count > 0 AndAlso pintRow_Select >= 0 AndAlso pintRow_Select <= dt.Rows.Count - 1 Then
                grdTransferItem.CurrentRowIndex = pintRow_Select
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Sub

    Private Sub cboTransfer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransfer.SelectedIndexChanged
        Try
            ' Skips the events raised while DataSource is set to Nothing or has no selection, so
            ' lines load only for a real order.
            If cboTransfer.DataSource Is Nothing OrElse cboTransfer.SelectedIndex < 0 Then Exit Sub
            Call LoadTransferItem(cboTransfer.SelectedValue.ToString, 0)
            txtLocation.Text = ""
            txtLocation.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' The scanned location must be the highlighted line's new location and able to take stock;
    ''' the line is then recorded as moved.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        Try
            ' Any key that AccessKey does not accept just types into the box.
            If AccessKey(e) = False Then Exit Sub

            Dim dt As DataTable = grdTransferItem.DataSource
            ' A location cannot be recorded without a current line to apply it to.
            If dt.Rows.Count = 0 OrElse grdTransferItem.CurrentRowIndex < 0 Then
                _MsgAlert.ShowMessage("กรุณาเลือกรายการที่ต้องการย้าย")
                txtLocation.Text = ""
                Exit Sub
            End If
            If txtLocation.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนตำแหน่งใหม่")
                txtLocation.Focus()
                Exit Sub
            End If

            Dim intRow As Integer = grdTransferItem.CurrentRowIndex
            Dim drwItem As DataRow = dt.Rows(intRow)
            ' Both sides are trimmed and upper-cased, so a scan of "a-01-1" matches a stored
            ' "A-01-1 ".
            Dim strNew_Location As String = drwItem("New_Location_Alias").ToString.Trim
            If txtLocation.Text.Trim.ToUpper <> strNew_Location.ToUpper Then
                _MsgAlert.ShowMessage("ตำแหน่งไม่ตรงกับใบสั่งย้าย : " & strNew_Location)
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' The capacity check is reached only after the scan matches, so a wrong scan never
            ' calls the service.
            If objBusiness_Layer.CheckTotalLocationForTransfer(objBusiness_User, strNew_Location) = False Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ตำแหน่งนี้ไม่สามารถจัดเก็บได้")
                txtLocation.Text = ""
                txtLocation.Focus()
                Exit Sub
            End If
            ' Only the current line is recorded, identified by its TransferStatusLocation_Index.
            objBusiness_Layer.UpdateTransferStatusLocation(objBusiness_User, drwItem("TransferStatusLocation_Index").ToString)
            Cursor.Current = Cursors.Default

            _MsgAlert.ShowMessage("บันทึกข้อมูลการย้ายเรียบร้อยแล้ว")
            txtLocation.Text = ""
            ' The lines are reloaded so the saved line shows its new state, and the same row stays
            ' highlighted.
            Call LoadTransferItem(cboTransfer.SelectedValue.ToString, intRow)
            txtLocation.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If cboTransfer.DataSource Is Nothing OrElse cboTransfer.SelectedIndex < 0 Then
                _MsgAlert.ShowMessage("ไม่พบใบสั่งงานย้าย")
                Exit Sub
            End If

            ' cboTransfer.Text is the displayed TransferStatus_No, so the prompt names the order
            ' by its number.
            _MsgConfirm.SetMessage("ต้องการยืนยันใบสั่งงานย้าย " & cboTransfer.Text & " หรือไม่ ?")
            ' Any answer other than Yes cancels without calling the service.
            If _MsgConfirm.ShowDialog() <> Windows.Forms.DialogResult.Yes Then Exit Sub

            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' A False result means at least one line has not been moved, and the order stays in
            ' the list.
            Dim blnResult As Boolean = objBusiness_Layer.Confirm_TransferStatus(objBusiness_User, cboTransfer.SelectedValue.ToString)
            Cursor.Current = Cursors.Default

            If blnResult = False Then
                _MsgAlert.ShowMessage("มีรายการที่ยังไม่ได้ย้าย ไม่สามารถยืนยันรายการได้")
                Exit Sub
            End If
            _MsgAlert.ShowMessage("ยืนยันเรียบร้อยแล้ว")
            ' The reload lists Status 1 orders again. When none remain, the combo and grid stay
            ' empty.
            Call LoadTransferOrder()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
