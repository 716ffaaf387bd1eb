' Lets a user view, add and delete the barcodes mapped to one SKU, with each change made through
' the web-service business layer and followed by a grid reload. The caller sets the SKU properties
' and the session before the form loads. Load shows the SKU and fills the grid. The barcode box
' inserts new mappings, the delete button removes the selected one, and the menu button records in
' IsAddBarcode whether any mapping remains before closing.
Imports WMS_Mobile_Ixlanor.WebReference

Public Class LP_frmBarcodeMapping
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Shared by the barcode check and insert, while the search and delete methods each create
    ''' their own Business_Layer.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    Dim _objBusiness_User As New WebReference.Session

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private _SKU_Index As String = ""
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
        End Set
    End Property

    Private _SKU_ID As String = ""
    Public Property SKU_ID() As String
        Get
            Return _SKU_ID
        End Get
        Set(ByVal Value As String)
            _SKU_ID = Value
        End Set
    End Property

    Private _SKU_Name As String = ""
    Public Property SKU_Name() As String
        Get
            Return _SKU_Name
        End Get
        Set(ByVal Value As String)
            _SKU_Name = Value
        End Set
    End Property

    Private _Barcode As String = ""
    Public Property Barcode() As String
        Get
            Return _Barcode
        End Get
        Set(ByVal Value As String)
            _Barcode = Value
        End Set
    End Property

    Private _Pack As String = ""
    Public Property Pack() As String
        Get
            Return _Pack
        End Get
        Set(ByVal Value As String)
            _Pack = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts True and is rewritten only by btnMenu_Click, so a caller reading it after the form
    ''' closes learns whether the grid still held rows.
    ''' </summary>
    Private _IsAddBarcode As Boolean = True
    Public Property IsAddBarcode() As Boolean
        Get
            Return _IsAddBarcode
        End Get
        Set(ByVal Value As Boolean)
            _IsAddBarcode = Value
        End Set
    End Property

    ''' <summary>
    ''' Reloads the grid from GetDataBarcode_Mapping for the current SKU_Index, filtered by the
    ''' given barcode; callers pass an empty barcode after a change to show the SKU's full list.
    ''' </summary>
    Private Sub SearchBarcodeMapping(ByVal pintRow_Index As Integer, ByVal pstr_barcode As String)
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim obj As New Business_Layer
            Dim ds As New DataSet
            Dim dt As New DataTable()
            ds = obj.GetDataBarcode_Mapping(objBusiness_User, pstr_barcode, SKU_Index)
            dt = ds.Tables(0)

            ' An empty result only moves focus back to the barcode box, and the empty table is
            ' still bound below so the grid and count clear.
            If dt.Rows.Count = 0 Then
                Cursor.Current = Cursors.Default
                txtBarcode.Focus()

            End If
            ' The table style's mapping name must match the bound table's name, or the grid's
            ' column style is not applied.
            grdBarcodeMapping.TableStyles(0).MappingName = dt.TableName
            grdBarcodeMapping.DataSource = dt

            If dt.Rows.Count > 0 Then
                ' Restores the previous row only if it still exists; after deleting the third of
                ' three rows, index 2 exceeds the new last index 1 and the grid keeps its default
                ' row.
                If pintRow_Index <= dt.Rows.Count - 1 And pintRow_Index > 0 Then
                    grdBarcodeMapping.CurrentRowIndex = pintRow_Index
                End If
            End If

            lbl_count.Text = dt.Rows.Count.ToString
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads properties set by the caller, so they must be assigned before the form is shown.
    ''' </summary>
    Private Sub LP_frmBarcodeMapping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtSKU_ID.Text = SKU_ID
            txt_sku_name.Text = SKU_Name

            SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, txtBarcode.Text.Trim)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Try
            Dim dt_detail As New DataTable
            dt_detail = grdBarcodeMapping.DataSource

            ' Assumes the grid is already bound to a DataTable; otherwise the exception is shown
            ' in a message box and the form stays open.
            If dt_detail.Rows.Count > 0 Then
                IsAddBarcode = True
            Else
                IsAddBarcode = False
            End If
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Try
            Dim dt_detail As New DataTable
            Dim _business As New Business_Layer
            dt_detail = grdBarcodeMapping.DataSource
            If dt_detail.Rows.Count > 0 Then
                _MsgConfirm.SetMessage("ท่านต้องการลบรายการนี้ ใช่หรือไม่")
                If _MsgConfirm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    ' Takes Map_ID from the row under the current cell; a value that is not an
                    ' integer throws and ends in the message box.
                    If _business.DeleteBarcodeMapping(objBusiness_User, Integer.Parse(dt_detail.Rows(grdBarcodeMapping.CurrentCell.RowNumber).Item("Map_ID").ToString)) = True Then
                        _MsgAlert.ShowMessage("ลบข้อมูลเรียบร้อย")

                        SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, "")
                        txtBarcode.Text = ""
                        txtBarcode.Focus()
                    Else
                        _MsgAlert.ShowMessage("ไม่สามารถลบข้อมูลได้")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try

            ' Acts only when ModFunction.AccessKey accepts the pressed key, so ordinary typing
            ' leaves the box untouched.
            If ModFunction.AccessKey(e) = True Then
                If txtBarcode.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                    txtBarcode.Focus()
                    Exit Sub
                End If

                Dim ds As New DataSet
                Dim dt As New DataTable
                ' The duplicate check is made without SKU_Index, so a barcode already mapped to
                ' any SKU is refused.
                ds = _oBL.ChkDataBarcode_Mapping(objBusiness_User, txtBarcode.Text.Trim)
                dt = ds.Tables(0)

                If dt.Rows.Count > 0 Then
                    _MsgAlert.ShowMessage("มีข้อมูลสินค้านี้อยู่แล้ว ในระบบ")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                Else
                    ' The insert's return value is not checked, and the grid is simply reloaded
                    ' afterwards.
                    _oBL.InsertBarcodeMapping(objBusiness_User, SKU_Index, txtBarcode.Text.Trim)

                    SearchBarcodeMapping(grdBarcodeMapping.CurrentRowIndex, "")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                End If
            End If

        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message.ToString)
        End Try
    End Sub
End Class
