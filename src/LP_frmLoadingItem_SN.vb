' Handles serial-number scanning for one sales order line on a loading screen. The caller fills in
' the SKU, order and quantity properties. The form then collects barcode and serial pairs into the
' in-memory table _Current_SN, which also backs the grid. Each scan passes through
' txtBarcode_KeyPress, txtSN_KeyPress and AddItem, which checks the barcode mapping on the server
' and looks for local duplicates before inserting a row. Save checks every pending row on the
' server, submits the table and clears it; it runs from the save button, when leaving with unsaved
' rows, and automatically when a pallet, 50 rows or the ordered total is reached. Loading_Qty
' counts serials loaded across saves and drives the remaining-count label.
Option Strict Off
Option Explicit On
Public Class LP_frmLoadingItem_SN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Alert and confirm dialogs are created once and reused for every message on this form.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm

    ''' <summary>
    ''' Business-layer object through which every server lookup, check and save is made, always
    ''' passing the session held in _objBusiness_User.
    ''' </summary>
    Dim _oBL As New WebReference.Business_Layer
    Dim _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            objBusiness_User = _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    ''' <summary>
    ''' The SKU and sales order properties below must be set by the caller before the form is shown,
    ''' because Load copies some of them into text boxes and AddItem stamps them on each new row.
    ''' </summary>
    Dim _SKU_Index As String = ""
    Public Property SKU_Index() As String
        Get
            SKU_Index = _SKU_Index
        End Get
        Set(ByVal Value As String)
            _SKU_Index = Value
        End Set
    End Property

    Dim _SKU_ID As String = ""
    Public Property SKU_ID() As String
        Get
            SKU_ID = _SKU_ID
        End Get
        Set(ByVal Value As String)
            _SKU_ID = Value
        End Set
    End Property

    Dim _SKU_Name As String = ""
    Public Property SKU_Name() As String
        Get
            SKU_Name = _SKU_Name
        End Get
        Set(ByVal Value As String)
            _SKU_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Barcode1 is the only barcode txtBarcode_KeyPress accepts, compared trimmed and
    ''' case-insensitively.
    ''' </summary>
    Dim _Barcode1 As String = ""
    Public Property Barcode1() As String
        Get
            Barcode1 = _Barcode1
        End Get
        Set(ByVal Value As String)
            _Barcode1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Rows per pallet; AddItem auto-saves when the pending row count equals it, so a value of 0
    ''' never triggers that branch.
    ''' </summary>
    Dim _Qty_Per_Pallet As Double
    Public Property Qty_Per_Pallet() As Double
        Get
            Qty_Per_Pallet = _Qty_Per_Pallet
        End Get
        Set(ByVal Value As Double)
            _Qty_Per_Pallet = Value
        End Set
    End Property

    Dim _IsControlAsset As Boolean
    Public Property IsControlAsset() As Boolean
        Get
            IsControlAsset = _IsControlAsset
        End Get
        Set(ByVal Value As Boolean)
            _IsControlAsset = Value
        End Set
    End Property

    Dim _SalesOrder_Index As String = ""
    Public Property SalesOrder_Index() As String
        Get
            SalesOrder_Index = _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property

    Dim _SalesOrder_No As String = ""
    Public Property SalesOrder_No() As String
        Get
            SalesOrder_No = _SalesOrder_No
        End Get
        Set(ByVal Value As String)
            _SalesOrder_No = Value
        End Set
    End Property

    Dim _SalesOrderItem_Index As String = ""
    Public Property SalesOrderItem_Index() As String
        Get
            SalesOrderItem_Index = _SalesOrderItem_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrderItem_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Total_Qty is the ordered quantity and Loading_Qty the count already loaded; lblRemain shows
    ''' them as loaded/total, e.g. 3/10, and reaching equality triggers an auto-save and, once that
    ''' save succeeds, closing the form.
    ''' </summary>
    Dim _Total_Qty As Double = 0
    Public Property Total_Qty() As Double
        Get
            Total_Qty = _Total_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Qty = Value
        End Set
    End Property

    Dim _Loading_Qty As Double = 0
    Public Property Loading_Qty() As Double
        Get
            Loading_Qty = _Loading_Qty
        End Get
        Set(ByVal Value As Double)
            _Loading_Qty = Value
        End Set
    End Property

    ''' <summary>
    ''' Pending, unsaved serials; bound to the grid, handed to the server by Save, and emptied when
    ''' the save succeeds.
    ''' </summary>
    Dim _Current_SN As New DataTable
    Private Sub LP_frmLoadingItem_SN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtSalesOrder_No.Text = SalesOrder_No
            txtSKU_ID.Text = SKU_ID
            txtSKU_Name.Text = SKU_Name

            With _Current_SN
                ' The schema is built only while the table has no columns, so it is created once;
                ' only Total_Qty is typed, and the other columns default to String.
                If .Columns.Count = 0 Then
                    .Columns.Add(New DataColumn("Dup"))
                    .Columns.Add(New DataColumn("No"))
                    .Columns.Add(New DataColumn("SalesOrder_Index"))
                    .Columns.Add(New DataColumn("SalesOrder_No"))
                    .Columns.Add(New DataColumn("SalesOrderItem_Index"))
                    .Columns.Add(New DataColumn("SKU_Index"))
                    .Columns.Add(New DataColumn("Barcode"))
                    .Columns.Add(New DataColumn("Serial_No"))
                    .Columns.Add(New DataColumn("Total_Qty", GetType(Double)))
                End If
            End With

            lblRemain.Text = Loading_Qty & "/" & Total_Qty
            txtBarcode.Focus()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            Dim dt As New DataTable
            ' Once AddItem has bound it, the grid's source is the same _Current_SN table; before
            ' the first scan it is Nothing and the form closes directly.
            dt = grdLoadingItem_SN.DataSource
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    _MsgConfirm.SetMessage("พบรายกา S/N ที่ยัง ไม่ได้บันทึก ท่านต้องการ บันทึกข้อมูลก่อนปิด ใช่หรือไม่")
                    If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                        ' If Save fails or finds server duplicates it leaves rows in _Current_SN,
                        ' so the form stays open for correction; answering No closes the form and
                        ' drops the pending rows.
                        Save()
                        If _Current_SN.Rows.Count > 0 Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

            Me.Close()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        Try
            ' When AccessKey returns False the keystroke is ignored and no validation runs.
            If AccessKey(e) = False Then
                Exit Sub
            End If
            If txtBarcode.Text.Trim = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                txtBarcode.Focus()
                Exit Sub
            Else
                ' Only the barcode of the SKU this form was opened for is accepted; a different
                ' barcode clears the field.
                If txtBarcode.Text.Trim.ToUpper <> Barcode1.Trim.ToUpper Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อนสินค้าเดียวกันเท่านั้น")
                    txtBarcode.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If
            End If
            ' A valid barcode moves focus to the serial box, whose KeyPress handler completes the
            ' scan.
            txtSN.Focus()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSN.KeyPress
        Try
            If AccessKey(e) = False Then
                Exit Sub
            End If
            ' Both fields must be filled, so a serial cannot be added without its barcode.
            If txtBarcode.Text.Trim = "" OrElse txtSN.Text.Trim = "" Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน S/N ")
                txtSN.Focus()
                Exit Sub
            Else
                ' A serial equal to the barcode (trimmed, case-sensitive) is rejected and both
                ' fields are cleared so the scan restarts.
                If txtBarcode.Text.Trim = txtSN.Text.Trim Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("พบ Barcode ซ้ำกับ S/N กรุณาป้อนใหม่อีกครั้ง")
                    txtBarcode.Text = ""
                    txtSN.Text = ""
                    txtBarcode.Focus()
                    Exit Sub
                End If
            End If
            ' AddItem rethrows its exceptions, so they end up in the message box below.
            AddItem()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddItem()
        Try
            Dim oDS As New DataSet
            Dim oDT As New DataTable
            ' The barcode must be mapped to an SKU on the server; when no row comes back, the SKU
            ' screen opens modally with the same session and the scan restarts.
            oDS = _oBL.GetSKU_ItemByBarcodeMapping(objBusiness_User, txtBarcode.Text.Trim)
            oDT = oDS.Tables(0)
            If oDT.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบ Barcode สินค้านี้ในฐานข้อมูล กรุณาทำการ Mapping Barcode สินค้า")
                Dim frm As New LP_frmSKU_Main
                frm.objBusiness_User = _objBusiness_User
                frm.ShowDialog()
                frm.Dispose()
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If
            Dim sBarcode1 As String = ""
            ' Barcode1 from the first mapping row is the value the local duplicate check compares
            ' against.
            sBarcode1 = oDT.Rows(0).Item("Barcode1").ToString

            ' Single quotes are doubled so barcode or serial text cannot break the filter
            ' expression; any match with a pending row rejects the scan.
            Dim dr() As DataRow = _Current_SN.Select("Barcode = '" & sBarcode1.Replace("'", "''") & "' And Serial_No = '" & txtSN.Text.Trim.Replace("'", "''") & "'")
            If dr.Length > 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("พบ S/N " & txtSN.Text & " ช้ำ กรุณาป้อนข้อมูลใหม่อีกครั้ง")
                txtBarcode.Text = ""
                txtSN.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If

            Dim drNew As DataRow
            drNew = _Current_SN.NewRow

            With drNew
                .Item("Dup") = ""
                ' No is taken before the insert, so with 3 pending rows the new one gets 4; rows
                ' are not renumbered after a delete.
                .Item("No") = _Current_SN.Rows.Count + 1
                .Item("SalesOrder_Index") = SalesOrder_Index
                .Item("SalesOrder_No") = SalesOrder_No
                .Item("SalesOrderItem_Index") = SalesOrderItem_Index
                .Item("SKU_Index") = SKU_Index
                .Item("Barcode") = txtBarcode.Text.Trim
                .Item("Serial_No") = txtSN.Text.Trim
                ' Each row stands for one serial, so its quantity is always 1.
                .Item("Total_Qty") = 1
            End With

            ' Inserting at index 0 keeps the newest scan at the top of the grid, which is why the
            ' current row is set to 0 below.
            _Current_SN.Rows.InsertAt(drNew, 0)

            ' The table style's MappingName must equal the table name for the grid to apply its
            ' column layout.
            grdLoadingItem_SN.TableStyles(0).MappingName = _Current_SN.TableName
            grdLoadingItem_SN.DataSource = _Current_SN
            grdLoadingItem_SN.CurrentRowIndex = 0

            _Loading_Qty = _Loading_Qty + 1
            lblRemain.Text = Loading_Qty & "/" & Total_Qty
            txtBarcode.Text = ""
            txtSN.Text = ""

            ' Auto-save thresholds are tried in order: a full pallet first, then 50 pending rows,
            ' then the whole ordered quantity. For example, with Qty_Per_Pallet 40 the 40th
            ' pending row triggers a save, and with no pallet match the 50th does.
            If _Current_SN.Rows.Count = Qty_Per_Pallet Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ท่านป้อนข้อมูลครบ 1 Pallet แล้ว ระบบจะทำการ Auto Save ข้อมูลให้ท่าน")
                Save()
            ElseIf _Current_SN.Rows.Count = 50 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ท่านป้อนข้อมูลครบ 50 รายการแล้ว ระบบจะทำการ Auto Save ข้อมูลให้ท่าน")
                Save()
            Else
                If Loading_Qty = Total_Qty Then
                    Windows.Forms.Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("Loading สินค้ารายการนี้ครบแล้ว ระบบจำทำการ Auto Save ข้อมูลให้ท่าน")
                    Save()
                End If
            End If
            txtBarcode.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Save()
        Try
            ' With nothing pending, the user is prompted to scan instead and nothing is sent.
            If _Current_SN.Rows.Count = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล S/N")
                txtBarcode.Text = ""
                txtSN.Text = ""
                txtBarcode.Focus()
                Exit Sub
            End If
            Dim bError As Boolean = False
            Dim dr As DataRow
            For Each dr In _Current_SN.Rows
                ' With the Grade 2 box checked, each row goes through CheckGrade2 and a False
                ' result counts as an error. Otherwise CheckDuplicate_SN_Sharp returning True
                ' marks the row's Dup column, so the grid shows which serials already exist on the
                ' server.
                If chkGrade2.Checked Then
                    If _oBL.CheckGrade2(objBusiness_User, dr.Item("Barcode").ToString, dr.Item("Serial_No").ToString, dr.Item("SKU_Index").ToString) Then

                    Else
                        Windows.Forms.Cursor.Current = Cursors.Default
                        _MsgAlert.ShowMessage("บันทึกข้อมูลใน Server ผิดพลาด กรุณาบันทึกใหม่อีกครั้ง")
                        bError = True
                        txtBarcode.Text = ""
                        txtSN.Text = ""
                        txtBarcode.Focus()
                    End If
                Else
                    If _oBL.CheckDuplicate_SN_Sharp(objBusiness_User, dr.Item("Barcode").ToString, dr.Item("Serial_No").ToString, dr.Item("SKU_Index").ToString) Then
                        dr.Item("Dup") = "ช้ำ"
                        bError = True
                    End If
                End If
            Next
            ' An error from either check stops the save before anything is sent, leaving every row
            ' pending.
            If bError Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("พบข้อมูล S/N ซ้ำกัน (ใน Server)")
                Exit Sub
            End If

            Dim oDS As New DataSet
            ' A DataTable can belong to only one DataSet, so it is detached from any previous one
            ' before being added to the new DataSet sent to the server.
            If Not _Current_SN.DataSet Is Nothing Then
                _Current_SN.DataSet.Tables.Remove(_Current_SN)
            End If
            oDS.Tables.Add(_Current_SN)
            If _oBL.SaveLoadingData_Sharp(objBusiness_User, oDS) Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                txtBarcode.Text = ""
                txtSN.Text = ""
                txtBarcode.Focus()
                ' On success the pending rows are cleared and the DataSet is reset while
                ' Loading_Qty keeps its count; the form closes once the whole ordered quantity is
                ' loaded.
                _Current_SN.Rows.Clear()
                _Current_SN.DataSet.Reset()
                If Loading_Qty = Total_Qty Then
                    Me.Close()
                End If
            Else
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("พบปัญหาในการ Save ข้อมูลใน Server กรุณาบันทึกใหม่อีกครั้ง")
                txtBarcode.Text = ""
                txtSN.Text = ""
                txtBarcode.Focus()
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Manual save of whatever is currently pending.
            Save()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If _Current_SN.Rows.Count = 0 Then
                Windows.Forms.Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาทำรายการก่อน")
                Exit Sub
            End If

            ' The grid's current row index is used as the table row index for both the prompt and
            ' the removal.
            _MsgConfirm.SetMessage("ท่านต้องการลบรายการ " & _Current_SN.Rows(grdLoadingItem_SN.CurrentRowIndex).Item("Serial_No") & " นี้ ใช่หรือไม่")
            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                _Current_SN.Rows.RemoveAt(grdLoadingItem_SN.CurrentRowIndex)

                ' Removing a pending serial also takes it off the loaded count shown in lblRemain.
                Loading_Qty = Loading_Qty - 1
                lblRemain.Text = Loading_Qty & "/" & Total_Qty
                txtBarcode.Text = ""
                txtSN.Text = ""
                txtBarcode.Focus()
            End If
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
