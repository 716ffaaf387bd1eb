''' <summary>
''' Lets a user swap the serial number recorded against one sales order (DO/SO) line for a new one,
''' moving focus from the order number to the old barcode, old S/N, new barcode and new S/N. The
''' order step fills SalesOrderItem and SalesOrder_Index from the business-layer service. The
''' old-barcode step sets _SalesOrderItem_Index_Old and _SKU_Index, which the new-barcode step and
''' Save_Change_SN rely on, so the steps must run in that order. Scanned barcodes first go through
''' Split_Barcode_Old/New, which can rewrite the barcode box and fill the S/N box, so one scan can
''' skip the separate S/N entry. Saving checks every field, asks the server whether the new S/N is
''' already in use, confirms with the user, then calls the server save and closes the form on
''' success.
''' </summary>
Public Class LP_frmLoading_Change

    ''' <summary>
    ''' The alert and confirm dialogs are created once with the form and reused for every message.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Service proxy shared by the key handlers and Save_Change_SN for lookups, S/N checks and the
    ''' save; Load_Barcode_Sharp creates its own instance instead.
    ''' </summary>
    Private _oBL As New WebReference.Business_Layer
    ''' <summary>
    ''' Order line matched by the old barcode, set in txtBarcode_Old_KeyPress; the new barcode must
    ''' resolve to the same value, and this is the line index sent to the save.
    ''' </summary>
    Private _SalesOrderItem_Index_Old As String = ""
    ''' <summary>
    ''' Set from the new barcode's matched row only so it can be compared with the old index.
    ''' </summary>
    Private _SalesOrderItem_Index_New As String = ""
    ''' <summary>
    ''' SKU of the old barcode's row; it is used for both S/N checks and for the save, so the new
    ''' S/N is checked under the old item's SKU.
    ''' </summary>
    Private _SKU_Index As String = ""


#Region "Variable"

    ''' <summary>
    ''' Session object passed on every service call.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    ''' <summary>
    ''' What CheckSN_In_DO returns must equal this value for an S/N to count as part of this order;
    ''' it is filled from the first row of the order lookup or set by the caller.
    ''' </summary>
    Private _SalesOrder_Index As String = ""
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal value As String)
            _SalesOrder_Index = value
        End Set
    End Property

    ''' <summary>
    ''' When a caller sets this before the form loads, the order lookup step is skipped, and
    ''' SalesOrderItem must then be supplied by the caller as well.
    ''' </summary>
    Private _SalesOrder_No As String = ""
    Public Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
        Set(ByVal value As String)
            _SalesOrder_No = value
        End Set
    End Property


    ''' <summary>
    ''' Lines of the order, searched by their Barcode1 column; later steps read
    ''' SalesOrderItem_Index, IsControlAsset, SKU_ID, SKU_Name and SKU_Index from the matched row.
    ''' </summary>
    Private _SalesOrderItem As New DataTable
    Public Property SalesOrderItem() As DataTable
        Get
            Return _SalesOrderItem
        End Get
        Set(ByVal value As DataTable)
            _SalesOrderItem = value
        End Set
    End Property

    ''' <summary>
    ''' Pattern table handed to Barcode_Sharp.Split_Barcode; while it has no rows, no barcode is
    ''' split.
    ''' </summary>
    Private _Barcode_Sharp As New DataTable
    Public Property Barcode_Sharp() As DataTable
        Get
            Return _Barcode_Sharp
        End Get
        Set(ByVal value As DataTable)
            _Barcode_Sharp = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' With no preset order number, the form loads the pattern table and starts at the order number
    ''' box. With a preset number it goes straight to the old barcode and does not load patterns, so
    ''' splitting then depends on a table the caller set through Barcode_Sharp.
    ''' </summary>
    Private Sub LP_frmLoading_Change_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If SalesOrder_No = "" Then
                Me.txtSalesOrder_No.Text = ""
                Load_Barcode_Sharp()
                Me.txtSalesOrder_No.Focus()
            Else
                Me.txtSalesOrder_No.Text = SalesOrder_No
                Me.txtBarcode_Old.Focus()
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in this order: not blank, split, present in the order, S/N-controlled. Any
    ''' failure after the blank check clears both old boxes and returns focus to the barcode box.
    ''' </summary>
    Private Sub txtBarcode_Old_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode_Old.KeyPress
        Try
            If AccessKey(e) Then
                If Me.txtBarcode_Old.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                    Me.txtBarcode_Old.Focus()
                    Exit Sub
                End If
                'Split Barcode
                Dim Is_Split As Boolean = Split_Barcode_Old(Me.txtBarcode_Old.Text)
                'Check Barcode in SalesOrderItem
                Dim foundRows() As System.Data.DataRow
                ' Splitting may already have replaced the box text with the Model part, so the
                ' lookup compares Barcode1 against that text. Quotes are doubled to keep the
                ' filter valid, so AB'1 becomes 'AB''1'. Only the first matching row is used
                ' afterwards.
                foundRows = SalesOrderItem.Select("Barcode1 = '" & Me.txtBarcode_Old.Text.Replace("'", "''") & "'")
                If foundRows.Length = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบ Barcode นี้ในรายการ DO/SO ")

                    Me.txtBarcode_Old.Text = ""
                    Me.txtSN_Old.Text = ""
                    Me.txtBarcode_Old.Focus()
                    Exit Sub
                End If

                'Check Control Asset
                If foundRows(0).Item("IsControlAsset") <> 1 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("สินค้านี้ไม่มีการระบุ S/N กรุณาป้อนข้อมูลใหม่อีกครั้ง")
                    Me.txtBarcode_Old.Text = ""
                    Me.txtSN_Old.Text = ""
                    Me.txtBarcode_Old.Focus()
                    Exit Sub
                End If

                ' Reached only for rows whose IsControlAsset is 1; the line index recorded here is
                ' what the new barcode must match and what Save_Change_SN sends.
                Me._SalesOrderItem_Index_Old = foundRows(0).Item("SalesOrderItem_Index").ToString

                'Display information
                Me.txtSKU_ID.Text = foundRows(0).Item("SKU_ID").ToString
                Me.txtSKU_Name.Text = foundRows(0).Item("SKU_Name").ToString
                ' _SKU_Index must be set before the S/N check below, which passes it to the
                ' server.
                Me._SKU_Index = foundRows(0).Item("SKU_Index").ToString

                ' When the scan carried a serial number, it is verified here at once and the S/N
                ' box is skipped; otherwise the user types the S/N, and txtSN_Old_KeyPress
                ' verifies it.
                If Is_Split = True Then 'Has S/N
                    'Check S/N
                    If Me.SalesOrder_Index <> _oBL.CheckSN_In_DO(Me.objBusiness_User, Me.txtBarcode_Old.Text.Trim, Me.txtSN_Old.Text.Trim, Me._SKU_Index) Then 'S/N not exists
                        Cursor.Current = Cursors.Default
                        _MsgAlert.ShowMessage("ไม่พบข้อมูล S/N สินค้านี้ ใน DO/SO กรุณาป้อนข้อมูลใหม่อีกครั้ง")
                        Me.txtBarcode_Old.Text = ""
                        Me.txtSN_Old.Text = ""
                        Me.txtBarcode_Old.Focus()
                        Exit Sub
                    End If

                    Me.txtBarcode_New.Focus()
                Else
                    Me.txtSN_Old.Focus()
                End If 'Split
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the new barcode the same way as the old one, but instead of the asset flag it
    ''' requires the match to be the same order line as the old barcode, so a swap stays within one
    ''' line.
    ''' </summary>
    Private Sub txtBarcode_New_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode_New.KeyPress
        Try
            If AccessKey(e) Then
                If Me.txtBarcode_New.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                    Me.txtBarcode_New.Focus()
                    Exit Sub
                End If
                'Split Barcode
                Dim Is_Split As Boolean = Split_Barcode_New(Me.txtBarcode_New.Text)
                'Check Barcode in SalesOrderItem
                Dim foundRows() As System.Data.DataRow
                foundRows = SalesOrderItem.Select("Barcode1 = '" & Me.txtBarcode_New.Text.Replace("'", "''") & "'")
                If foundRows.Length = 0 Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบ Barcode นี้ในรายการ DO/SO ")

                    Me.txtBarcode_New.Text = ""
                    Me.txtSN_New.Text = ""
                    Me.txtBarcode_New.Focus()
                    Exit Sub
                End If

                'Check SalesOrderItem_Index 
                Me._SalesOrderItem_Index_New = foundRows(0).Item("SalesOrderItem_Index").ToString
                ' For example, if the old barcode matched line index X and the new one matched Y,
                ' the two differ, so the new entry is cleared and rejected.
                If Me._SalesOrderItem_Index_Old <> Me._SalesOrderItem_Index_New Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("การเปลี่ยน S/N สินค้า ต้องเป็นสินค้าที่อยู่ในรายการเดียวกันเท่านั้น")
                    Me.txtBarcode_New.Text = ""
                    Me.txtSN_New.Text = ""
                    Me.txtBarcode_New.Focus()
                    Exit Sub
                End If

                If Is_Split = True Then 'Has S/N
                    ' A split scan has already filled the new S/N box, so the handler goes
                    ' straight to saving.
                    Call Save_Change_SN()
                Else
                    Me.txtSN_New.Focus()
                End If 'Split
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a typed old S/N against the order, using the barcode and SKU left by the old-barcode
    ''' step; a mismatch clears both old boxes and restarts at the old barcode.
    ''' </summary>
    Private Sub txtSN_Old_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSN_Old.KeyPress
        Try
            If AccessKey(e) Then
                If Me.txtSN_Old.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน S/N ")
                    Me.txtSN_Old.Focus()
                    Exit Sub
                End If

                'check S/N
                If Me.SalesOrder_Index <> _oBL.CheckSN_In_DO(Me.objBusiness_User, Me.txtBarcode_Old.Text.Trim, Me.txtSN_Old.Text.Trim, Me._SKU_Index) Then 'S/N not exists
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("ไม่พบข้อมูล S/N สินค้านี้ ใน DO/SO กรุณาป้อนข้อมูลใหม่อีกครั้ง")
                    Me.txtBarcode_Old.Text = ""
                    Me.txtSN_Old.Text = ""
                    Me.txtBarcode_Old.Focus()
                    Exit Sub
                End If


                Me.txtBarcode_New.Focus()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' When AccessKey accepts the key, this checks only that the old S/N box is not blank and then
    ''' calls Save_Change_SN, which checks all four boxes again.
    ''' </summary>
    Private Sub txtSN_New_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSN_New.KeyPress
        Try
            If AccessKey(e) Then
                If Me.txtSN_Old.Text.Trim = "" Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("กรุณาป้อน S/N ")
                    Me.txtSN_Old.Focus()
                    Exit Sub
                End If

                Call Save_Change_SN()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user save from the button; errors rethrown by Save_Change_SN are shown here in a
    ''' message box.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Call Save_Change_SN()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the new barcode, new S/N and save button paths. Blank boxes are checked in
    ''' screen order, and the first empty one stops the save and takes focus. Then come the server
    ''' duplicate check and the confirmation. Exceptions are rethrown for the calling handler to
    ''' show.
    ''' </summary>
    Private Sub Save_Change_SN()
        Try
            'Check Barcode_Old
            If Me.txtBarcode_Old.Text.Trim = "" Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                Me.txtBarcode_Old.Focus()
                Exit Sub
            End If

            'Check S/N_Old
            If Me.txtSN_Old.Text.Trim = "" Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน S/N ")
                Me.txtSN_Old.Focus()
                Exit Sub
            End If

            'Check Barcode_New
            If Me.txtBarcode_New.Text.Trim = "" Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode ")
                Me.txtBarcode_New.Focus()
                Exit Sub
            End If

            'Check S/N_New
            If Me.txtSN_New.Text.Trim = "" Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("กรุณาป้อน S/N ")
                Me.txtSN_New.Focus()
                Exit Sub
            End If

            'Check S/N ใหม่มีการใช้ไปแล้วหรือไม่
            If _oBL.CheckDuplicate_SN_Sharp(Me.objBusiness_User, Me.txtBarcode_New.Text.Trim, Me.txtSN_New.Text.Trim, Me._SKU_Index) Then
                Cursor.Current = Cursors.Default
                _MsgAlert.ShowMessage("ไม่สามารถเปลี่ยน S/N สินค้าได้ เนื่องจาก S/N ตัวใหม่นี้มีการใช้อยู่ก่อนแล้ว")
                Me.txtSN_New.Focus()
                Exit Sub
            End If

            ' Nothing is saved unless the user answers Yes; any other answer leaves the form open
            ' with its entries.
            _MsgConfirm.SetMessage("ท่านต้องการบันทึกการเปลี่ยน S/N นี้ ใช่หรือไม่")
            If _MsgConfirm.ShowDialog() = DialogResult.Yes Then
                ' The save sends the old line index and SKU along with both barcode and S/N pairs.
                ' True closes the form; False keeps the entries so the user can try again.
                If _oBL.Save_Change_SN(Me.objBusiness_User, Me.SalesOrder_Index, Me.SalesOrder_No, Me._SalesOrderItem_Index_Old, Me._SKU_Index, Me.txtBarcode_Old.Text.Trim, Me.txtSN_Old.Text.Trim, Me.txtBarcode_New.Text.Trim, Me.txtSN_New.Text.Trim) Then
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อยแล้ว")
                    Me.Close()
                Else
                    Cursor.Current = Cursors.Default
                    _MsgAlert.ShowMessage("พบปัญหาในการ Save ข้อมูลใน Server กรุณาบันทึกใหม่อีกครั้ง")
                End If

            End If


        Catch ex As Exception
            Throw ex
        End Try

    End Sub


#Region "Function"

    ''' <summary>
    ''' Returns True only after Barcode_Sharp splits the text using the pattern table, and then
    ''' overwrites the old barcode and S/N boxes with the Model and Serial_No it produced. Blank
    ''' text or an empty pattern table returns False without touching the boxes.
    ''' </summary>
    Public Function Split_Barcode_Old(ByVal pstrBarcode As String) As Boolean
        Try

            If pstrBarcode.Trim = "" Then
                Return False
            End If

            If Me._Barcode_Sharp.Rows.Count = 0 Then
                Return False
            End If

            Dim objBarcode As New Barcode_Sharp(Me.objBusiness_User)
            With objBarcode
                .Barcode = pstrBarcode

                If .Split_Barcode(Me._Barcode_Sharp) = True Then
                    Me.txtBarcode_Old.Text = .Model
                    Me.txtSN_Old.Text = .Serial_No
                    Return True
                End If

            End With

            Return False

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Works like Split_Barcode_Old but writes into the new barcode and S/N boxes.
    ''' </summary>
    Public Function Split_Barcode_New(ByVal pstrBarcode As String) As Boolean
        Try

            If pstrBarcode.Trim = "" Then
                Return False
            End If

            If Me._Barcode_Sharp.Rows.Count = 0 Then
                Return False
            End If

            Dim objBarcode As New Barcode_Sharp(Me.objBusiness_User)
            With objBarcode
                .Barcode = pstrBarcode

                If .Split_Barcode(Me._Barcode_Sharp) = True Then
                    Me.txtBarcode_New.Text = .Model
                    Me.txtSN_New.Text = .Serial_No
                    Return True
                End If

            End With

            Return False

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fetches the pattern table with an empty filter argument and keeps its first table; failures
    ''' are rethrown to the Load handler.
    ''' </summary>
    Private Sub Load_Barcode_Sharp()
        Try
            Dim oBL As New WebReference.Business_Layer
            Dim objDS_Barcode_Sharp As New DataSet
            objDS_Barcode_Sharp = oBL.GetDataBarcode_Sharp(Me._objBusiness_User, "")

            Me._Barcode_Sharp = objDS_Barcode_Sharp.Tables(0)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the typed order number, and an empty result keeps the user on this box. On success
    ''' the result becomes SalesOrderItem, and the first row supplies the order number and index
    ''' that later steps check against.
    ''' </summary>
    Private Sub txtSalesOrder_No_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesOrder_No.KeyPress
        Try
            If AccessKey(e) Then
                Dim objResult As New DataTable
                Dim objDS As New DataSet

                objDS = _oBL.GetSalesItem_Change_SN(Me.objBusiness_User, Me.txtSalesOrder_No.Text)
                objResult = objDS.Tables(0)

                If objResult.Rows.Count = 0 Then
                    _MsgAlert.ShowMessage("ไม่พบข้อมูล DO/SO นี้ในฐานข้อมูล กรุณาป้อนใหม่อีกครั้ง")
                    Me.txtSalesOrder_No.Focus()
                    Exit Sub
                End If

                Me._SalesOrderItem = objResult
                Me.SalesOrder_No = objResult.Rows(0).Item("SalesOrder_No").ToString
                Me.SalesOrder_Index = objResult.Rows(0).Item("SalesOrder_Index").ToString

                ' The old barcode box is cleared so the swap starts again from the old barcode for
                ' the newly loaded order.
                Me.txtBarcode_Old.Text = ""
                Me.txtBarcode_Old.Focus()

            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
