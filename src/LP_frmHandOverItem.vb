''' <summary>
''' Goods check (hand-over) after picking. The user types or scans a withdraw number, or picks one of
''' the documents waiting for the check, then scans each item's barcode: every scan checks off one
''' withdraw line of that product. When nothing remains the document is confirmed.
''' </summary>
Partial Public Class LP_frmHandOverItem

    ''' <summary>
    ''' One alert dialog instance is reused for every message this screen shows.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    ''' <summary>
    ''' One service proxy is reused for every call on this form, and each request passes
    ''' objBusiness_User.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Set only by Load_Withdraw, after the status check passes, and reset to "" by ClearData.
    ''' Check_Barcode and btnSO_Click treat an empty value as meaning no document is loaded.
    ''' </summary>
    Private _Withdraw_Index As String = ""
    Private _Withdraw_No As String = ""
    ' True while cboWithdraw is being (re)bound, so its SelectedIndexChanged loads nothing.
    Private _IsBinding As Boolean = False

    ''' <summary>
    ''' The caller's session must be assigned before the form is shown, because Load calls the
    ''' service with it straight away.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private Sub LP_frmHandOverItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The chooser is filled first, so the user can either pick a waiting document or type
            ' one.
            Call Load_Waiting()
            txtWithdraw_No.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the chooser with the documents waiting for the check, with nothing selected.
    ''' </summary>
    Private Sub Load_Waiting()
        Try
            ' Set before DataSource is touched, because assigning DataSource and resetting
            ' SelectedIndex both raise SelectedIndexChanged. Without the flag, the handler would
            ' load the first waiting document by itself.
            _IsBinding = True
            Dim dt As DataTable = _oBL.GetHandOver(objBusiness_User).Tables(0)
            ' Clearing DataSource first lets DisplayMember and ValueMember change without binding
            ' against the previous table.
            cboWithdraw.DataSource = Nothing
            cboWithdraw.DisplayMember = "Withdraw_No"
            cboWithdraw.ValueMember = "Withdraw_No"
            cboWithdraw.DataSource = dt
            ' An index of -1 leaves the chooser blank, so a document loads only when the user
            ' actually picks one.
            cboWithdraw.SelectedIndex = -1
        Finally
            ' Finally clears the flag even when the service call throws, and the exception still
            ' reaches Load or Check_Complete.
            _IsBinding = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document's lines by number. Only documents waiting for the check (status 5) or being
    ''' checked (status 6) are accepted.
    ''' </summary>
    Private Sub Load_Withdraw(ByVal pstrWithdraw_No As String)
        Cursor.Current = Cursors.WaitCursor
        ' One call returns all the lines. Status, Withdraw_No and Withdraw_Index are read from row
        ' 0 alone and taken as the document's values.
        Dim dt As DataTable = _oBL.GetHandOverItem_GROUP_LP(objBusiness_User, pstrWithdraw_No).Tables(0)
        Cursor.Current = Cursors.Default

        ' Clearing here also drops any document that was loaded before, since ClearData empties
        ' _Withdraw_Index.
        If dt.Rows.Count = 0 Then
            _MsgAlert.ShowMessage("ไม่พบเลขที่ใบเบิกนี้ กรุณาป้อนใหม่อีกครั้ง")
            Call ClearData()
            Exit Sub
        End If

        Select Case CInt(dt.Rows(0)("Status"))
            ' Statuses 5 and 6 fall through to the binding below. Any other status, for example 7,
            ' shows the message and clears the screen.
            Case 5, 6
            Case Else
                _MsgAlert.ShowMessage("ใบเบิกนี้ไม่อยู่ในสถานะรอตรวจสอบสินค้า")
                Call ClearData()
                Exit Sub
        End Select

        ' The number shown is the one stored in the result, not the raw text the user typed.
        _Withdraw_No = dt.Rows(0)("Withdraw_No").ToString
        _Withdraw_Index = dt.Rows(0)("Withdraw_Index").ToString
        txtWithdraw_No.Text = _Withdraw_No
        Call Bind_Item(dt, 0)

        ' A document that loads with nothing left is confirmed right here, and Check_Complete
        ' clears the screen. Focus moves to the barcode box only while lines remain.
        If Check_Complete() = False Then
            txtBarcode.Text = ""
            txtBarcode.Focus()
        End If
    End Sub

    Private Sub Bind_Item(ByVal dt As DataTable, ByVal pintRow_Select As Integer)
        ' The grid's first table style must carry the table's name, or its column layout is not
        ' applied to the data.
        grdHandOverItem.TableStyles(0).MappingName = dt.TableName
        grdHandOverItem.DataSource = dt
        ' The row is kept only when it is in range. For example, with 3 rows a value of 5 leaves
        ' the grid's default row, and -1 is ignored too.
        If dt.Rows.Count > 0 AndAlso pintRow_Select >= 0 AndAlso pintRow_Select <= dt.Rows.Count - 1 Then
            grdHandOverItem.CurrentRowIndex = pintRow_Select
        End If
    End Sub

    ''' <summary>
    ''' Shows what is left to check. At 0 the document is confirmed, the screen is cleared for the
    ''' next one and True is returned.
    ''' </summary>
    Private Function Check_Complete() As Boolean
        ' The remainder comes from the service for the whole document, not from counting the grid
        ' rows.
        Dim dblRemain As Double = _oBL.GetHandOverTotal_Qty(objBusiness_User, _Withdraw_Index)
        lblTotal.Text = "คงเหลือ : " & CStr(dblRemain)
        ' Any positive remainder, even 0.5, keeps the document open.
        If dblRemain > 0 Then Return False

        ' The confirm must run before ClearData, which empties _Withdraw_Index.
        _oBL.SaveWithdrawConfirm(objBusiness_User, _Withdraw_Index)
        _MsgAlert.ShowMessage("ตรวจสอบสินค้าเรียบร้อยแล้ว")
        Call ClearData()
        ' The waiting list is refreshed after the confirm.
        Call Load_Waiting()
        Return True
    End Function

    ''' <summary>
    ''' Checks off the first line of the scanned product that is still waiting for the check.
    ''' </summary>
    Private Sub Check_Barcode()
        ' This guard catches a barcode scanned before any document is loaded.
        If _Withdraw_Index = "" Then
            _MsgAlert.ShowMessage("กรุณาป้อนเลขที่ใบเบิก")
            txtBarcode.Text = ""
            txtWithdraw_No.Focus()
            Exit Sub
        End If

        Dim strBarcode As String = txtBarcode.Text.Trim
        If strBarcode = "" Then
            _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
            txtBarcode.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        ' The service chooses the line. Zero rows means the product is not on the document, or
        ' every line of it is already checked.
        Dim dt As DataTable = _oBL.CheckWithdrawHandOverBySKU_Barcode_LP(objBusiness_User, _Withdraw_Index, strBarcode).Tables(0)
        If dt.Rows.Count = 0 Then
            Cursor.Current = Cursors.Default
            _MsgAlert.ShowMessage("ไม่พบสินค้านี้ในใบเบิก หรือตรวจสอบครบแล้ว")
            txtBarcode.Text = ""
            txtBarcode.Focus()
            Exit Sub
        End If

        ' Only row 0 is saved, so one scan checks off exactly one line. Scanning the same barcode
        ' again checks the next waiting line of that product.
        _oBL.SaveHandOverWithdrawItem(objBusiness_User, _Withdraw_Index, dt.Rows(0)("WithdrawItem_Index").ToString, _Withdraw_No)
        Cursor.Current = Cursors.Default
        txtBarcode.Text = ""

        If Check_Complete() = False Then
            ' The lines are fetched again so their checked state is current, and the current grid
            ' row is passed so the same position stays highlighted.
            Call Bind_Item(_oBL.GetHandOverItem_GROUP_LP(objBusiness_User, _Withdraw_No).Tables(0), grdHandOverItem.CurrentRowIndex)
            txtBarcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets all document state. It is called after a failed load, after a confirm, and from the
    ''' Clear button.
    ''' </summary>
    Private Sub ClearData()
        _Withdraw_Index = ""
        _Withdraw_No = ""
        txtWithdraw_No.Text = ""
        txtBarcode.Text = ""
        grdHandOverItem.DataSource = Nothing
        lblTotal.Text = "คงเหลือ : "
        ' The flag is raised so that resetting the chooser's selection does not trigger a load.
        _IsBinding = True
        cboWithdraw.SelectedIndex = -1
        _IsBinding = False
        txtWithdraw_No.Focus()
    End Sub

    Private Sub txtWithdraw_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWithdraw_No.KeyPress
        Try
            ' Only a key accepted by AccessKey submits the number; other keystrokes just type.
            If AccessKey(e) = True Then
                If txtWithdraw_No.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อนเลขที่ใบเบิก")
                    txtWithdraw_No.Focus()
                    Exit Sub
                End If
                Call Load_Withdraw(txtWithdraw_No.Text.Trim)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub cboWithdraw_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWithdraw.SelectedIndexChanged
        Try
            ' Skips changes raised during binding and by the -1 reset, so only a choice made by
            ' the user loads a document.
            If _IsBinding OrElse cboWithdraw.SelectedIndex < 0 Then Exit Sub
            ' SelectedValue is the Withdraw_No column, so picking from the list goes through the
            ' same checks as typing a number.
            Call Load_Withdraw(cboWithdraw.SelectedValue.ToString)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If AccessKey(e) = True Then
                ' Check_Barcode has no handler of its own, so any service error it raises is shown
                ' by this Catch.
                Call Check_Barcode()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSO.Click
        Try
            ' The by-SO screen needs a loaded document, so it is refused until one is loaded.
            If _Withdraw_Index = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนเลขที่ใบเบิก")
                txtWithdraw_No.Focus()
                Exit Sub
            End If
            Dim objForm As New LP_frmHandOverItem_By_SO
            objForm.objBusiness_User = objBusiness_User
            objForm.Withdraw_Index = _Withdraw_Index
            objForm.Withdraw_No = _Withdraw_No
            ' The grid and remainder are not refreshed when this dialog closes; they update on the
            ' next scan or load.
            objForm.ShowDialog()
            ' A form shown modally is not disposed when it closes, so it is disposed here.
            objForm.Dispose()
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call ClearData()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

End Class
