' A lookup form for SKUs: the user types a SKU ID or a barcode, the search asks the Business_Layer
' web service for matching rows, and the result table is bound to grdSKU. The selected grid row is
' then passed field by field to an edit dialog or a barcode mapping dialog. The caller sets
' objBusiness_User before Load, because every service call and child form gets this session. If
' the caller also sets Special_Type to "ORDER" and Order_Index, Load locks both text boxes, runs
' an order-scoped barcode search at once, and refreshes it after each edit.
Option Explicit On
Public Class LP_frmSKU_Main

    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so the ToUpper calls in Load and in the
    ''' searches work when the caller never sets it. Empty means plain mode, where a barcode must be
    ''' typed.
    ''' </summary>
    Private _Special_Type As String = ""
    Private _Order_Index As String
    Private _Barcode As String

#Region " Properties "

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    Public Property Special_Type() As String
        Get
            Return _Special_Type
        End Get
        Set(ByVal Value As String)
            _Special_Type = Value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return Me._Order_Index
        End Get
        Set(ByVal Value As String)
            Me._Order_Index = Value
        End Set
    End Property

    Public Property Barcode() As String
        Get
            Return Me._Barcode
        End Get
        Set(ByVal Value As String)
            Me._Barcode = Value
        End Set
    End Property

#End Region

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Me.Close()
    End Sub
    Private Sub SKU_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtSKU_ID.Focus()

            ' ToUpper makes the match case-insensitive, so "order" also selects order mode. Any
            ' other value leaves the form in plain mode.
            Select Case Special_Type.ToUpper
                Case "ORDER"
                    txtBarcode.Enabled = False
                    txtSKU_ID.Enabled = False
                    ' A row index of 0 never reselects a row, because the search only applies
                    ' indices above 0.
                    SearchSKU_Barcode(0)

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            ' CurrentRowIndex is -1 when the grid has no rows, and also after Clear has unbound
            ' it.
            If grdSKU.CurrentRowIndex < 0 Then Exit Sub
            Dim MainEdit As New LP_frmSKU_Edit
            Dim objDt As New DataTable
            objDt = grdSKU.DataSource
            If objDt.Rows.Count <= 0 Then Exit Sub
            ' The grid's current row index is used directly as the row index in the bound table.
            Dim objDr As DataRow = objDt.Rows(grdSKU.CurrentRowIndex)

            MainEdit.objBusiness_User = objBusiness_User
            MainEdit.SKU_Index = objDr("SKU_Index").ToString
            MainEdit.SKU_ID = objDr("SKU_ID").ToString
            ' The SKU name is read from the Str1 column.
            MainEdit.SKU_Name = objDr("Str1").ToString
            MainEdit.Barcode1 = objDr("Barcode1").ToString
            MainEdit.SN_Digit = 0
            MainEdit.QtyPerPallet = objDr("Qty_Per_Pallet").ToString
            MainEdit.UnitWeight_Index = objDr("Weight").ToString
            MainEdit.Unit_Width = objDr("Unit_Width").ToString
            MainEdit.Unit_Length = objDr("Unit_Length").ToString
            MainEdit.Unit_Height = objDr("Unit_Height").ToString
            MainEdit.Unit_Volume = objDr("Volume").ToString
            objDr = Nothing
            ' ShowDialog blocks until the edit form closes. In order mode the grid is then queried
            ' again, so changes made in the dialog show up.
            MainEdit.ShowDialog()
            MainEdit.Dispose()
            Select Case Me.Special_Type.ToUpper
                Case "ORDER"
                    SearchSKU_Barcode(0)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub txtSKU_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSKU_ID.KeyPress
        Try
            ' When AccessKey accepts the key, the search runs with the current row index, so the
            ' same row stays selected after the grid reloads.
            If AccessKey(e) = True Then SearchSKU_SKU_ID(grdSKU.CurrentRowIndex)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub grdSKU_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSKU.DoubleClick
        Try
            If grdSKU.CurrentRowIndex < 0 Then Exit Sub
            btnChoose_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtSKU_ID.Text = ""
        txtBarcode.Text = ""
        txtSKU_ID.Focus()
        grdSKU.DataSource = Nothing
    End Sub

    Private Sub SearchSKU_SKU_ID(ByVal pintRow_Index As Integer)
        Try
            ' The barcode box is emptied so the screen shows only the criterion that produced the
            ' grid.
            txtBarcode.Text = ""

            If txtSKU_ID.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูลรหัสสินค้า")
                txtSKU_ID.Focus()
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            If txtSKU_ID.Text.Trim <> "" Then
                Dim objBL As New WebReference.Business_Layer
                Dim objDs As New DataSet
                Dim objDt As New DataTable
                objDt = checkSKU_By_Barcode()
                ' A table with no rows is still bound below, which empties the grid after the
                ' alert.
                If objDt.Rows.Count = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบข้อมูลสินค้านี้")
                    txtSKU_ID.Focus()
                End If
                ' The designer's first table style is remapped to the returned table's name, so
                ' its column layout applies to whatever table the service returns.
                grdSKU.TableStyles(0).MappingName = objDt.TableName
                grdSKU.DataSource = objDt

                If objDt.Rows.Count > 0 Then
                    ' Only indices from 1 to the last row are applied. For example, a saved index
                    ' of 3 against a 2-row result keeps the grid's default position.
                    If pintRow_Index <= objDt.Rows.Count - 1 And pintRow_Index > 0 Then
                        grdSKU.CurrentRowIndex = pintRow_Index
                    End If
                End If
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Up to three like-searches are tried, and the first one that returns rows wins. For
    ''' "1PABC#12" the tries are "1PABC#12", then "ABC#12", then "ABC". For "XYZ#5" the tries are
    ''' "XYZ#5", then "XYZ". If none matches, the last, empty table is returned.
    ''' </summary>
    Private Function checkSKU_By_Barcode() As DataTable
        Try
            Dim objBL As New WebReference.Business_Layer
            Dim objDs As New DataSet
            Dim strSKU_ID As String = txtSKU_ID.Text.Trim
            objDs = objBL.GetSKU_By_SKU_ID_Like_Search(objBusiness_User, strSKU_ID)
            If objDs.Tables(0).Rows.Count > 0 Then
                Return objDs.Tables(0)
            Else
                ' The "1P" prefix is matched case-insensitively and only stripped when at least 2
                ' characters are present, so Substring cannot run past the end.
                If strSKU_ID.Length >= 2 AndAlso strSKU_ID.Substring(0, 2).ToUpper = "1P" Then
                    strSKU_ID = strSKU_ID.Substring(2, strSKU_ID.Length - 2)
                    objDs = objBL.GetSKU_By_SKU_ID_Like_Search(objBusiness_User, strSKU_ID)
                    If objDs.Tables(0).Rows.Count > 0 Then
                        Return objDs.Tables(0)
                    End If
                End If
                ' Keeps the text before the first "#". If there is no "#", the string is unchanged
                ' and the same query runs again.
                strSKU_ID = strSKU_ID.Split("#"c)(0)
                objDs = objBL.GetSKU_By_SKU_ID_Like_Search(objBusiness_User, strSKU_ID)
                If objDs.Tables(0).Rows.Count > 0 Then
                    Return objDs.Tables(0)
                End If

                Return objDs.Tables(0)
            End If
        Catch ex As Exception
            ' The exception goes up to SearchSKU_SKU_ID, whose catch shows it in a message box.
            Throw ex
        End Try
    End Function

    Private Sub SearchSKU_Barcode(ByVal pintRow_Index As Integer)
        Try
            txtSKU_ID.Text = ""

            ' The empty-barcode check only applies in plain mode. In order mode a blank barcode
            ' still goes to the order query, which is how Load runs it.
            If Special_Type = "" Then
                If txtBarcode.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อนข้อมูลบาร์โค๊ดสินค้า")
                    txtBarcode.Focus()
                    Exit Sub
                End If
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim objBL As New WebReference.Business_Layer
            Dim objDs As New DataSet
            Dim objDt As New DataTable
            Select Case Special_Type.ToUpper
                Case "ORDER"
                    ' The order variant also sends Order_Index, so results are scoped to that
                    ' order.
                    objDs = objBL.GetSKU_By_Barcode_Order(objBusiness_User, Order_Index, txtBarcode.Text.Trim)
                Case Else
                    objDs = objBL.GetSKU_By_Barcode(objBusiness_User, txtBarcode.Text.Trim)
            End Select

            objDt = objDs.Tables(0)
            If objDt.Rows.Count = 0 Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูลสินค้านี้")
                txtBarcode.Focus()
            End If
            grdSKU.TableStyles(0).MappingName = objDt.TableName
            grdSKU.DataSource = objDt

            If objDt.Rows.Count > 0 Then
                ' Uses the same row-restore rule as the SKU ID search, so a refresh keeps the
                ' user's row when it still exists.
                If pintRow_Index <= objDt.Rows.Count - 1 And pintRow_Index > 0 Then
                    grdSKU.CurrentRowIndex = pintRow_Index
                End If
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If AccessKey(e) = True Then SearchSKU_Barcode(grdSKU.CurrentRowIndex)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The mapping dialog gets only the index, ID and name of the selected SKU. Unlike editing, the
    ''' grid is not refreshed afterwards.
    ''' </summary>
    Private Sub btnBarcodeMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarcodeMap.Click
        Try
            If grdSKU.CurrentRowIndex < 0 Then Exit Sub
            Dim MainEdit As New LP_frmBarcodeMapping
            Dim objDt As New DataTable
            objDt = grdSKU.DataSource
            If objDt.Rows.Count <= 0 Then Exit Sub
            Dim objDr As DataRow = objDt.Rows(grdSKU.CurrentRowIndex)

            MainEdit.objBusiness_User = objBusiness_User
            MainEdit.SKU_Index = objDr("SKU_Index").ToString
            MainEdit.SKU_ID = objDr("SKU_ID").ToString
            MainEdit.SKU_Name = objDr("Str1").ToString
            objDr = Nothing
            MainEdit.ShowDialog()
            MainEdit.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
End Class
