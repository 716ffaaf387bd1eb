' Runs the loading step of a withdrawal on a handheld form, where each scanned barcode adds
' quantity to one line of the withdrawal. On load, the form fills the employee list and the grid
' of loading items from the business layer, keyed by Withdraw_Index and SalesOrder_No_DO, which
' the caller sets beforehand. Each barcode scan is decoded, matched to a grid row, checked against
' the local and server quantity limits and the duplicate check, then inserted. The grid is
' reloaded after each insert. Confirm is allowed only when every row is fully loaded.
Imports System.Data.SqlClient
Public Class frmLoadingDetail

    Dim _Current_SKU_Index As String = ""
    Dim _Current_SalesOrderItem_Index As String = ""
    Private _oBL As New WebReference.Business_Layer
    ''' <summary>
    ''' Holds the trimmed plate accepted by the vehicle-number handler.
    ''' </summary>
    Dim _Current_Vehicle_No As String = ""
    ''' <summary>
    ''' Holds the loading items bound to the grid and used for scan matching and confirm checks. It
    ''' is replaced only when the server returns rows, so an empty result keeps the previous table.
    ''' </summary>
    Dim DtWithDraw As New DataTable
    Private _MsgAlert As New LP_frmMsgAlert


    ''' <summary>
    ''' Every business-layer call for loading, checking, inserting and confirming is keyed by this
    ''' value.
    ''' </summary>
    Private _Withdraw_Index As String
    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal Value As String)
            _Withdraw_Index = Value
        End Set
    End Property
    Private _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private _SalesOrder_Index As String = ""
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property

    Private _SalesOrder_No As String = ""
    Public Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
        Set(ByVal Value As String)
            _SalesOrder_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Passed together with Withdraw_Index to getLoadingItem, while SalesOrder_No is only
    ''' displayed.
    ''' </summary>
    Private _SalesOrder_No_DO As String = ""
    Public Property SalesOrder_No_DO() As String
        Get
            Return _SalesOrder_No_DO
        End Get
        Set(ByVal Value As String)
            _SalesOrder_No_DO = Value
        End Set
    End Property

    ''' <summary>
    ''' Employees load before items. An exception from either helper stops the rest of the load and
    ''' is shown as an alert.
    ''' </summary>
    Private Sub LP_frmLoadingDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.txtSalesOrder_No.Text = SalesOrder_No
            LoadEmployee()
            LoadWithDraw()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the first table style's MappingName to the table's name so the grid columns apply. The
    ''' data source is cleared before rebinding so a fresh table is picked up. Exceptions pass to
    ''' the calling handler.
    ''' </summary>
    Private Sub LoadWithDraw()
        Try

            Dim ds As New DataSet
            ds = _oBL.getLoadingItem(_objBusiness_User, _Withdraw_Index, SalesOrder_No_DO)
            If ds.Tables(0).Rows.Count > 0 Then
                DtWithDraw = ds.Tables(0)
                Me.grdLoadingItem.TableStyles(0).MappingName = DtWithDraw.TableName
                grdLoadingItem.DataSource = Nothing
                grdLoadingItem.DataSource = DtWithDraw
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the employee combo only when rows come back, showing Employee_name and holding
    ''' Employee_Index as the value.
    ''' </summary>
    Private Sub LoadEmployee()
        Try
            Dim ds As New DataSet
            ds = _oBL.getEmployeeTransport(_objBusiness_User)
            If ds.Tables(0).Rows.Count > 0 Then
                With cboEmployee
                    .DisplayMember = "Employee_name"
                    .ValueMember = "Employee_Index"
                    .DataSource = ds.Tables(0)
                End With
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when ModFunction.AccessKey accepts the key. The scan is decoded, matched to a
    ''' withdrawal row, checked for quantity and duplicates, then inserted. The box is cleared and
    ''' refocused on every outcome shown.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            If ModFunction.AccessKey(e) Then


                Dim dtBarcode As New DataTable
                ' When the first cell of the decoded table is "1", the code is rejected as an
                ' invalid barcode.
                dtBarcode = _modTAG.ConvertTAG(Me.txtBarcode.Text.Trim)
                If Not dtBarcode Is Nothing Then
                    If dtBarcode.Rows.Count > 0 Then
                        If Not dtBarcode.Rows(0)(0) Is Nothing Then
                            If Not IsDBNull(dtBarcode.Rows(0)(0)) Then
                                If dtBarcode.Rows(0)(0).ToString.Trim = "1" Then
                                    _MsgAlert.ShowMessage("Barcode ไม่ถูกต้อง")
                                    Me.txtBarcode.Text = ""
                                    Me.txtBarcode.Focus()

                                    Exit Sub
                                End If
                            End If

                        End If

                    End If

                End If


                ' An empty decode result is also rejected.
                If dtBarcode.Rows.Count = 0 Then
                    _MsgAlert.ShowMessage("Barcode ไม่ถูกต้อง")
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    Exit Sub
                End If

                ' Reloads before matching so the quantity check uses the server's current
                ' Loading_QTY, not the copy from the last scan.
                LoadWithDraw()

                Dim foundRows() As DataRow

                ' A row matches on SKU and lot, with the decoded So value compared to
                ' ERP_Location. Only the first match is used.
                foundRows = DtWithDraw.Select("Sku_Index = '" & dtBarcode.Rows(0).Item("Sku_Index") & "' AND PLot = '" & dtBarcode.Rows(0).Item("plot") & "' AND ERP_Location = '" & dtBarcode.Rows(0).Item("So") & "'")
                If foundRows.Length > 0 Then

                    ' Local limit check. For example, with Qty_Total 5, Loading_QTY 8 and
                    ' Total_Qty_WithDraw 12, the sum is 13, which is over 12, so the scan is
                    ' refused. A Qty_Total of 4 gives exactly 12 and passes.
                    If CDbl(dtBarcode.Rows(0).Item("Qty_Total")) + CDbl(foundRows(0).Item("Loading_QTY")) > CDbl(foundRows(0).Item("Total_Qty_WithDraw")) Then
                        Me.txtBarcode.Text = ""
                        Me.txtBarcode.Focus()
                        _MsgAlert.ShowMessage("ไม่สามารถเบิกเกินรายการได้")
                        Exit Sub
                    Else
                        ' Server-side overflow check for the same item. True means refuse, and the
                        ' grid is reloaded so it shows the server's totals.
                        If _oBL.CheckLoadingOverflow(_objBusiness_User, _
                                           dtBarcode.Rows(0).Item("Sku_Index"), _
                                           dtBarcode.Rows(0).Item("plot"), _
                                           dtBarcode.Rows(0).Item("So"), _
                                           _Withdraw_Index, _
                                           dtBarcode.Rows(0).Item("Qty_Total")) Then
                            Me.txtBarcode.Text = ""
                            Me.txtBarcode.Focus()
                            _MsgAlert.ShowMessage("ไม่สามารถเบิกเกินรายการได้")

                            LoadWithDraw()
                            Exit Sub

                        End If

                        ' True means this barcode text is not yet recorded for the withdrawal.
                        ' False is reported as a duplicate barcode.
                        If _oBL.Checktmp_Loading_GUID(_objBusiness_User, _Withdraw_Index, Me.txtBarcode.Text.Trim) = True Then

                        Else
                            Me.txtBarcode.Text = ""
                            Me.txtBarcode.Focus()
                            _MsgAlert.ShowMessage("Barcode ซ้ำ")
                            Exit Sub
                        End If
                        ' Records the scan on the server. The grid is then reloaded so the new
                        ' Loading_QTY shows and the next scan's local check uses it.
                        _oBL.InsertLoadingItem(_objBusiness_User, _
                                               dtBarcode.Rows(0).Item("Barcode_No"), _
                                               dtBarcode.Rows(0).Item("So"), _
                                               dtBarcode.Rows(0).Item("Sku_Index"), _
                                               dtBarcode.Rows(0).Item("plot"), _
                                               dtBarcode.Rows(0).Item("Qty_Total"), _
                                               _Withdraw_Index, Me.txtBarcode.Text.Trim)

                        LoadWithDraw()

                        Me.txtBarcode.Text = ""
                        Me.txtBarcode.Focus()
                    End If
                Else
                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()
                    _MsgAlert.ShowMessage("ไม่พบสินค้าในใบเบิก")
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The plate must be non-empty and its untrimmed text at most 6 characters. Once accepted, the
    ''' trimmed value is stored and focus moves to the barcode box for scanning.
    ''' </summary>
    Private Sub txtVehicle_License_No_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVehicle_License_No.KeyPress
        Try
            If ModFunction.AccessKey(e) Then
                If Me.txtVehicle_License_No.Text.Trim = "" Then
                    MsgBox("กรุณาป้อน ทะเบียนรถ")
                    Me.txtVehicle_License_No.Text = ""
                    Me.txtVehicle_License_No.Focus()
                    Exit Sub
                End If
                If Me.txtVehicle_License_No.Text.Length > 6 Then
                    MsgBox("ข้อมูลทะเบียนรถ ไม่ควรเกิน 6 ตัวอักษร กรุณาป้อน ทะเบียนรถ ใหม่ให้ถูกต้อง")
                    Me.txtVehicle_License_No.Text = ""
                    Me.txtVehicle_License_No.Focus()
                    Exit Sub
                End If
                _Current_Vehicle_No = Me.txtVehicle_License_No.Text.Trim

                Me.txtBarcode.Focus()

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every row must have Loading_QTY equal to Total_Qty_WithDraw, compared as late-bound objects.
    ''' If DtWithDraw has no rows, the loop finds nothing to refuse and confirmation proceeds.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            'ตรวจยอดยิง
            Dim i As Integer
            For i = 0 To DtWithDraw.Rows.Count - 1
                If DtWithDraw.Rows(i).Item("Total_Qty_WithDraw") <> DtWithDraw.Rows(i).Item("Loading_QTY") Then
                    _MsgAlert.ShowMessage("มีรายการที่ยิงไม่ครบ")
                    Exit Sub
                End If
            Next

            ' Only the string "PASS" counts as success. Any other reply shows the save-error
            ' message.
            If _oBL.ConfirmWithdraw(_objBusiness_User, _Withdraw_Index) = "PASS" Then
                _MsgAlert.ShowMessage("บันทึกรายการเรียบร้อย")

            Else
                _MsgAlert.ShowMessage("เกิดข้อผิดพลาดในการบันทึกรายการ")
            End If


        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message())
        End Try
    End Sub

End Class
