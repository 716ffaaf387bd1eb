Imports WMS_Mobile_Ixlanor.WebReference
Public Class LP_frmCheckStock_Sharp
    ''' <summary>
    ''' Alert dialog reused by every handler in this form to show validation and not-found messages.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Shared web-service proxy used by GetBalance for the barcode-to-SKU lookup.
    ''' </summary>
    Dim _oBL As New WebReference.Business_Layer
    Dim _AppMode As Mode
    Dim _objBusiness_User As New WebReference.Session
    Public Enum Mode
        Online
        Offline
    End Enum

    ''' <summary>
    ''' The caller sets this session before showing the form. It is passed to each web-service call
    ''' and handed on to the SKU form opened from btnEdit_SKU.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property


    ''' <summary>
    ''' Starts with an empty barcode and a zero quantity, and puts the cursor in the barcode box so
    ''' scanning can begin at once.
    ''' </summary>
    Private Sub CheckStock_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.txtBarcode.Text = ""
            Me.txtQty.Text = "0.00"
            Me.txtBarcode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs a lookup when AccessKey accepts the key press. GetBalance rethrows its errors, so this
    ''' Catch is where a failed lookup reaches the user.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try

            If AccessKey(e) = True Then
                If Me.txtBarcode.Text = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                    Me.txtBarcode.Focus()
                    Exit Sub
                Else
                    GetBalance(Me.txtBarcode.Text.Trim)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves a scanned barcode to its SKU record, then totals the stock balance rows for that
    ''' record's Barcode1 value. The total goes to txtQty and the rows go to grdSku_Data.
    ''' </summary>
    Private Sub GetBalance(ByVal pstrBarcode As String)
        Try
            Dim strCondition As String
            strCondition = ""
            ' An optional SKU prefix typed in txtSku narrows the balance query. Quotes are doubled
            ' so the text stays inside the literal: O'K becomes O''K, giving "like 'O''K%'".
            If Me.txtSku.Text.Trim <> "" Then
                strCondition = " And Sku.Sku_Id like '" & Replace(Me.txtSku.Text.Trim, "'", "''") & "%'"
            End If
            Dim objBL As New Business_Layer
            Dim ldtCode As New DataTable
            Dim DsCode As New DataSet
            ' The first lookup only finds the SKU. Balances are then fetched by the row's Barcode1
            ' column, so any barcode of the item reaches the same stock.
            DsCode = _oBL.GetSKU_By_Barcode(objBusiness_User, pstrBarcode.Trim)
            ldtCode = DsCode.Tables(0)
            If ldtCode.Rows.Count = 0 Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูล Barcode สินค้านี้ ในระบบ ")
                Exit Sub
            End If
            Dim ldt As New DataTable
            Dim Ds As New DataSet
            Dim decTotal As Decimal = 0
            Cursor.Current = Cursors.WaitCursor

            ' Only the first matching SKU row is used when the barcode maps to several.
            Ds = objBL.GetBalanceBySKU_Barcode1(_objBusiness_User, ldtCode.Rows(0)("Barcode1").ToString, strCondition)
            ldt = Ds.Tables(0)
            Dim cnt As Integer
            If ldt.Rows.Count > 0 Then
                ' Adds up Qty_Bal across every returned row, for example one per location. Rows of
                ' 12.5 and 1000 give 1012.5, which is shown as "1,012.50".
                For cnt = 0 To ldt.Rows.Count - 1
                    decTotal += ldt.Rows(cnt)("Qty_Bal")
                Next

                Me.txtQty.Text = Format(decTotal, "#,##0.00")
            Else
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบ Barcode  : " & Me.txtBarcode.Text & " ในระบบ")
                Me.txtBarcode.Text = ""
                Me.txtQty.Text = "0.00"
                Me.txtBarcode.Focus()
            End If

            ' The grid is bound even when no rows came back, so an unsuccessful search clears the
            ' previous result. The MappingName must equal the table name for TableStyles(0) to
            ' format the columns.
            With grdSku_Data
                .TableStyles(0).MappingName = ldt.TableName
                .DataSource = ldt
            End With

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Passes the error up to the calling KeyPress handler, which shows it. The cursor is
            ' reset first so it doesn't stay busy.
            Throw (ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the SKU maintenance form modally with the same session and disposes it once it is
    ''' closed.
    ''' </summary>
    Private Sub btnEdit_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_SKU.Click
        Try
            Dim objResult As New LP_frmSKU_Main
            objResult.objBusiness_User = objBusiness_User
            objResult.ShowDialog()
            objResult.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a dash and moves the caret to the end, so typing continues after the dash.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.txtBarcode.Text += "-"
        Me.txtBarcode.SelectionStart = Me.txtBarcode.Text.Length
        Me.txtBarcode.Focus()
    End Sub

    Private Sub btnDash2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.txtLocation.Text += "-"
        Me.txtLocation.SelectionStart = Me.txtLocation.Text.Length
        Me.txtLocation.Focus()
    End Sub
    ''' <summary>
    ''' Lists the SKUs held at the entered location when AccessKey accepts the key press. Unlike
    ''' GetBalance, it handles its own errors.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If AccessKey(e) = True Then
            If Me.txtLocation.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนตำแหน่ง")
                Me.txtLocation.Focus()
                Exit Sub
            Else
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim _oBL As New WebReference.Business_Layer

                    Dim ds As New DataSet
                    ds = _oBL.CheckStock_By_Location_SKU(objBusiness_User, Me.txtLocation.Text.Trim)
                    ' Binds the result before checking the row count, so an empty location still
                    ' clears the earlier list before the alert appears.
                    grdSKU_In_Location.TableStyles(0).MappingName = ds.Tables(0).TableName
                    grdSKU_In_Location.DataSource = ds.Tables(0)
                    If ds.Tables(0).Rows.Count = 0 Then
                        Cursor.Current = Cursors.Default
                        _MsgAlert.ShowMessage("ไม่พบข้อมูล")
                        Me.txtLocation.Focus()
                        Exit Sub
                    End If
                    Cursor.Current = Cursors.Default
                Catch ex As Exception
                    Cursor.Current = Cursors.Default
                    MsgBox(ex.Message.ToString)
                End Try
            End If
        End If
    End Sub
    Private Sub txtSN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If AccessKey(e) = True Then
                CheckSN()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' strBarcode1 is set to an empty string just above the check, so this method shows the
    ''' not-found alert and exits.
    ''' </summary>
    Private Sub CheckSN()
        Try
            Dim _oBL As New WebReference.Business_Layer
            Dim strBarcode1 As String = ""

            Cursor.Current = Cursors.WaitCursor
            If strBarcode1 = "" Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่พบข้อมูล")
                Exit Sub
            End If

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw (ex)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.txtLocation.Text = ""
        Me.txtLocation.Focus()
    End Sub

    ''' <summary>
    ''' Resets the barcode tab, binding an empty table so the grid shows no rows. txtQty is blanked
    ''' here instead of the "0.00" used on load.
    ''' </summary>
    Private Sub btnClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear3.Click
        Me.txtBarcode.Text = ""
        Me.txtSku.Text = ""
        Me.txtQty.Text = ""
        Dim dt As New DataTable
        Me.grdSku_Data.DataSource = dt
        Me.txtBarcode.Focus()
    End Sub


    ''' <summary>
    ''' Moves focus to the input box of the selected tab so a scanner's input lands in the right
    ''' field: barcode on tab 0, location on tab 1.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case Me.TabControl1.SelectedIndex
            Case 0
                Me.txtBarcode.Focus()
            Case 1
                Me.txtLocation.Focus()
            Case 2

        End Select
    End Sub

    Private Sub TabPage1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.GotFocus
        Me.txtBarcode.Focus()
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Enter in the SKU filter box re-runs the same barcode lookup, now narrowed by the typed SKU
    ''' prefix. This needs a barcode to be present already.
    ''' </summary>
    Private Sub txtSku_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSku.KeyPress
        Try
            If AccessKey(e) = True Then
                If Me.txtBarcode.Text = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                    Me.txtBarcode.Focus()
                    Exit Sub
                Else
                    GetBalance(Me.txtBarcode.Text.Trim)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
