Imports WMS_Mobile_Ixlanor.ModFunction
Public Class frmCheckStock
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared alert dialog used by every handler here for messages, which are shown without closing
    ''' the form.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Dim _oBL As New WebReference.Business_Layer
#Region " My Function"
    Public Enum Mode
        Online
        Offline
    End Enum
#End Region

#Region "Variable"
    Private _AppMode As Mode
    ''' <summary>
    ''' Session object passed to each web service call; callers assign it through objBusiness_User
    ''' before any barcode, SKU or location lookup runs.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session

#End Region
#Region "Public Property"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Resets the barcode tab so that each opening starts with an empty barcode, a zero quantity
    ''' and the cursor ready for a scan.
    ''' </summary>
    Private Sub CheckStock_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtBarcode.Text = ""
            txtQty.Text = "0.00"
            txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Barcode tab lookup, which runs only when AccessKey accepts the key. It clears the SKU box so
    ''' that the two search fields never show values from different lookups.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If AccessKey(e) = False Then Exit Sub
            txtSKU_ID.Text = ""
            If txtBarcode.Text = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                txtBarcode.Focus()
                Exit Sub
            End If
            'Pattern Barcode
            Dim dt As DataTable = _modTAG.ConvertTAG(txtBarcode.Text)

            If dt.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If

            ' A converted tag whose Pack column is "1" is rejected with the same message and reset
            ' as a tag that converts to no rows.
            If dt.Rows(0)("Pack").ToString = "1" Then
                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If

            ' Rows.Count is at least one here, because the empty case returned earlier.
            If dt.Rows.Count > 0 Then
                ' The filter begins with " and " so it can be appended to a server-side condition,
                ' and single quotes are doubled to keep the value inside its quoted literal, e.g.
                ' Barcode_No A'1 becomes " and barcode_ixlanor_guid ='A''1' ".
                GetBalanceByBarcodeIxlanor(0, " and barcode_ixlanor_guid ='" & dt.Rows(0)("Barcode_No").ToString.Replace("'", "''") & "' ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches balances for the given filter and binds them to grdSku_Data. Callers read the grid's
    ''' DataSource afterwards, and both branches leave a DataTable there.
    ''' </summary>
    Private Sub GetBalanceByBarcodeIxlanor(ByVal pintRow_Select As Integer, ByVal pstrWhere As String)
        Try
            Dim _dsData As New DataSet

            Dim objService As New WebReference.Business_Layer

            _dsData = objService.GetBalanceByBarcodeIxlanor(objBusiness_User, pstrWhere)
            If _dsData.Tables(0).Rows.Count > 0 Then
                ' The table style's MappingName must equal the returned table's name, or the
                ' grid's column layout is not applied to the bound table.
                grdSku_Data.TableStyles(0).MappingName = _dsData.Tables(0).TableName
                grdSku_Data.DataSource = _dsData.Tables(0)
                ' Only the first row's Qty_Bal is shown in the quantity box, even when several
                ' rows are returned.
                txtQty.Text = _dsData.Tables(0).Rows(0)("Qty_Bal").ToString

                ' The requested row is selected only if it exists; callers pass 0, so with one or
                ' more rows the first row becomes current.
                If pintRow_Select <= _dsData.Tables(0).Rows.Count - 1 Then
                    grdSku_Data.CurrentRowIndex = pintRow_Select
                End If
            Else
                ' An empty DataTable is bound instead of Nothing, so the cast in txtSku_KeyPress
                ' still yields a table with zero rows.
                grdSku_Data.DataSource = New DataTable
                txtQty.Text = "0.00"
                _MsgAlert.ShowMessage("ไม่พบข้อมูล")
            End If

        Catch ex As Exception
            ' Errors are rethrown, so the calling key handler reports them in its own MsgBox.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Appends a dash and moves the caret to the end, so further typing or scanning continues after
    ''' the dash.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtBarcode.Text += "-"
        txtBarcode.SelectionStart = txtBarcode.Text.Length
        txtBarcode.Focus()
    End Sub
    Private Sub btnDash2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtLocation.Text += "-"
        txtLocation.SelectionStart = txtLocation.Text.Length
        txtLocation.Focus()
    End Sub

    ''' <summary>
    ''' Location tab lookup. Blank or whitespace-only input is rejected before any service call, and
    ''' the trimmed text is sent.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If AccessKey(e) = False Then Exit Sub
        If txtLocation.Text.Trim = "" Then
            _MsgAlert.ShowMessage("กรุณาป้อนตำแหน่ง")
            txtLocation.Focus()
            Exit Sub
        End If

        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim oService As New WebReference.Business_Layer
            Dim _dsData As New DataSet
            _dsData = oService.CheckStock_By_Location_SKU(objBusiness_User, txtLocation.Text.Trim)
            ' The grid is bound before the row count is checked, so a location with no stock also
            ' clears the previous results.
            grdSKU_In_Location.TableStyles(0).MappingName = _dsData.Tables(0).TableName
            grdSKU_In_Location.DataSource = _dsData.Tables(0)
            If _dsData.Tables(0).Rows.Count = 0 Then
                ' The wait cursor is restored on every exit path, including the early return and
                ' the catch block.
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูล")
                txtLocation.Focus()
                Exit Sub
            End If
            Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub txtSN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If AccessKey(e) = False Then Exit Sub

            CheckSN()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckSN()
        Try


            Dim ows As New WebReference.Business_Layer
            Dim cc As String = ""
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If cc = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูล")
                Exit Sub
            End If
            Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Clears the location tab and unbinds its grid, so that old results do not stay on screen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear2.Click
        txtLocation.Text = ""
        txtLocation.Focus()
        grdSKU_In_Location.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Clears the barcode tab. The quantity becomes an empty string here, while Load sets it to
    ''' "0.00".
    ''' </summary>
    Private Sub btnClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click
        txtBarcode.Text = ""
        txtSKU_ID.Text = ""
        txtQty.Text = ""
        grdSku_Data.DataSource = New DataTable
        txtBarcode.Focus()
    End Sub


    ''' <summary>
    ''' Moves focus to the input box of the tab just selected; index 2 has no input to focus.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Select Case TabControl1.SelectedIndex
            Case 0
                txtBarcode.Focus()
            Case 1
                txtLocation.Focus()
            Case 2

        End Select
    End Sub

    Private Sub TabPage1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.GotFocus
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Looks up by SKU instead of barcode. The text is converted with the same tag routine, but the
    ''' filter uses sku_index, and the barcode box is cleared.
    ''' </summary>
    Private Sub txtSku_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSKU_ID.KeyPress
        Try
            If AccessKey(e) = False Then Exit Sub
            txtBarcode.Text = ""
            If txtSKU_ID.Text = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                txtSKU_ID.Focus()
                Exit Sub
            End If
            'Pattern Barcode
            Dim dt As DataTable = _modTAG.ConvertTAG(txtSKU_ID.Text)

            If dt.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                txtSKU_ID.Text = ""
                txtSKU_ID.Focus()
                Exit Sub
            End If

            If dt.Rows(0)("Pack").ToString = "1" Then
                _MsgAlert.ShowMessage("บาร์โค้ดสินค้าไม่ถูกต้อง")
                txtSKU_ID.Text = ""
                txtSKU_ID.Focus()
                Exit Sub
            End If

            If dt.Rows.Count > 0 Then
                GetBalanceByBarcodeIxlanor(0, " and sku_index ='" & dt.Rows(0)("sku_index").ToString.Replace("'", "''") & "' ")
                ' Reads back the table that GetBalanceByBarcodeIxlanor bound, so that the box can
                ' be replaced with the SKU's sku_id. When nothing is found, the table is empty and
                ' the typed text stays.
                Dim sku_data As DataTable = CType(grdSku_Data.DataSource, DataTable)
                If sku_data.Rows.Count > 0 Then
                    txtSKU_ID.Text = sku_data.Rows(0)("sku_id").ToString
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cursor back in the barcode box each time the form is activated, for example after
    ''' an alert dialog closes.
    ''' </summary>
    Private Sub frmCheckStock_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtBarcode.Focus()
    End Sub

End Class
