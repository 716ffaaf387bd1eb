' Records stock-count quantities for one adjustment, identified by Adjust_Index: the user scans a
' location, then a barcode, then types a quantity and saves. On load the form fills the
' item-status list, caches the barcode-splitting rules in _Current_Barcode_Sharp and binds the
' adjustment's detail grid. The location and barcode key handlers check input through
' Business_Layer and set shared state (_StrSku_Index, _AdjustItemLocation_Index,
' isNewadjustLocation and txtItemStatus.Tag). btnSave_Click reads that state to choose between
' updating an existing adjustment line and inserting a new one. Saving and the no-list button both
' finish by reloading the grid through LoadAdjust_DataSourceOnly, and all data calls sit in the
' Mode.Online branches.
Imports WMS_Mobile_Ixlanor.WebReference
Public Class LP_frmAdjustDetail_Sharp
    ''' <summary>
    ''' The alert and confirm dialogs are created once with the form and reused for every message it
    ''' shows.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Set True by txtBarcode_KeyPress when the user confirms adding a model that has no line at
    ''' this location, which sends btnSave_Click down the insert path. ClearText and the
    ''' existing-line path of the barcode scan reset it to False.
    ''' </summary>
    Private isNewadjustLocation As Boolean = False
    ''' <summary>
    ''' Barcode-splitting rules, loaded once in Load_Barcode_Sharp. Split_Barcode returns False
    ''' without splitting while this table has no rows.
    ''' </summary>
    Private _Current_Barcode_Sharp As New DataTable
    ''' <summary>
    ''' Holds the result of the Split_Barcode call made on each barcode scan.
    ''' </summary>
    Private _Is_Barcode_Sharp As Boolean = False
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Defaults to Online, so the data calls run unless the caller switches the form to Offline
    ''' before it loads.
    ''' </summary>
    Private _AppMode As Mode = Mode.Online
    ''' <summary>
    ''' Key of the adjustment being counted. The caller must set it before the form loads, because
    ''' Load passes it straight to the grid query.
    ''' </summary>
    Private _Adjust_Index As String = ""
    ''' <summary>
    ''' Adjustment line for the current location and item. It is filled by LoadAdjust_Data, by the
    ''' barcode scan or by the save lookup, passed to the update or insert call, and emptied by
    ''' ClearText.
    ''' </summary>
    Private _AdjustItemLocation_Index As String = ""
    Public Enum Mode
        Online
        Offline
    End Enum
    Public Property objBusiness_User() As Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property AppMode() As Mode
        Get
            Return _AppMode
        End Get
        Set(ByVal Value As Mode)
            _AppMode = Value
        End Set
    End Property

    Public Property Adjust_Index() As String
        Get
            Return _Adjust_Index
        End Get
        Set(ByVal Value As String)
            _Adjust_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether ClearText also empties txtLocation. Saves and an unknown location set it
    ''' True. A model that isn't found sets it False so the scanned location stays for the next
    ''' barcode.
    ''' </summary>
    Private chkClearLocation As Boolean = False

    ''' <summary>
    ''' SKU resolved from the scanned barcode, either directly or through the picker when several
    ''' SKUs share the barcode.
    ''' </summary>
    Private _StrSku_Index As String = ""
    Public Property Sku_Index() As String
        Get
            Return _StrSku_Index
        End Get
        Set(ByVal Value As String)
            _StrSku_Index = Value
        End Set
    End Property
  

    ''' <summary>
    ''' The item-status list is bound before the grid is loaded. At this point txtLocation is still
    ''' empty, so the grid query gets an empty location. Exceptions rethrown by the helpers are
    ''' caught here and shown in a message box.
    ''' </summary>
    Private Sub LP_frmAdjustDetail_Sharp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.txtLocation.Focus()

            Me.LoadNewItemStatus()

            Me.Load_Barcode_Sharp()

            Me.LoadAdjust_DataSourceOnly(_Adjust_Index)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only the first table of the returned DataSet is kept, and it replaces the empty table the
    ''' field starts with.
    ''' </summary>
    Private Sub Load_Barcode_Sharp()
        Try
            Dim objBusinessTmp As New Business_Layer
            Dim objDataSet As New DataSet
            objDataSet = objBusinessTmp.GetDataBarcode_Sharp(_objBusiness_User, "")

            _Current_Barcode_Sharp = objDataSet.Tables(0)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource, so the combo shows ItemStatus_Id
    ''' and carries ItemStatus_Index as its value as soon as it binds.
    ''' </summary>
    Private Sub LoadNewItemStatus()
        Try
            Dim objDataSet As New DataSet
            Dim objBusiness As New Business_Layer
            objDataSet = objBusiness.getItemStatus(_objBusiness_User, "")

            With Me.cboItemStatus
                .DisplayMember = "ItemStatus_Id"
                .ValueMember = "ItemStatus_Index"
                .DataSource = objDataSet.Tables(0)
            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Only the first returned row is read. Its ItemStatus_Id goes to the text box and its
    ''' ItemStatus_Index to the Tag, which btnSave_Click later passes as the item-status key. An
    ''' empty result throws on Rows(0), and the exception is rethrown to the barcode handler, which
    ''' shows its message.
    ''' </summary>
    Private Sub LoadItemStatus_Adjust(ByVal pSku_Index As String, ByVal pLocation_Alias As String)
        Try
            Dim objDataSet As New DataSet
            Dim objBusiness As New Business_Layer
            objDataSet = objBusiness.GetItemStatus_Adjust(_objBusiness_User, pSku_Index, pLocation_Alias)

            Me.txtItemStatus.Text = objDataSet.Tables(0).Rows(0)("ItemStatus_Id").ToString
            Me.txtItemStatus.Tag = objDataSet.Tables(0).Rows(0)("ItemStatus_Index").ToString
           
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Binds the grid to the adjustment detail for the current location, then counts the rows still
    ''' at Status = 1. For example, 5 rows of which 3 have Status 1 give a label count of 3.
    ''' </summary>
    Sub LoadAdjust_DataSourceOnly(ByVal pAdjust_Index As String)
        Try
            Dim objDataTable As New DataTable
            Dim objDataTmp As New DataTable

            Dim objDataSet As New DataSet
            Dim objBusinessTmp As New Business_Layer

            Dim pTotal As Double

            With Me
                ' In Offline mode objDataTable stays the new empty table, so the grid is bound to
                ' no rows and the method leaves at the row check.
                Select Case AppMode
                    Case Mode.Offline

                    Case Mode.Online
                        objDataSet = objBusinessTmp.Adjust_Detail(_objBusiness_User, pAdjust_Index, Me.txtLocation.Text)
                        objDataTable = objDataSet.Tables(0)
                End Select

                ' The table style's MappingName must equal the new table's name, or the grid's
                ' column layout is not applied to it.
                Me.dgAdjust_Detail.TableStyles(0).MappingName = objDataTable.TableName
                Me.dgAdjust_Detail.DataSource = objDataTable

                ' With no rows, the grid is left bound to the empty table and lblMessage keeps its
                ' previous text.
                If objDataTable.Rows.Count = 0 Then Exit Sub

                pTotal = 0


                If Me.txtLocation.Text.Trim = "" Then
                    ' Compute returns an Object, which is converted implicitly to the Double
                    ' pTotal.
                    pTotal = objDataTable.Compute("count(Status)", "Status = 1")

                Else
                    pTotal = objDataTable.Compute("count(Status)", "Status = 1")
                End If
                ' The label shows the count together with the location text, which may be empty.
                Me.lblMessage.Text = "ยังไม่นับ : " & pTotal.ToString & " รายการ ที่ตำแหน่ง : " & Me.txtLocation.Text
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False for a blank barcode or when no split rules are loaded. Otherwise Barcode_Sharp
    ''' splits the scan against the cached rules. On success, txtBarcode is overwritten with the
    ''' Model part, so every later step works with the model rather than the raw scan.
    ''' </summary>
    Public Function Split_Barcode(ByVal pstrBarcode As String) As Boolean
        Try

            If pstrBarcode.Trim = "" Then Return False
            If _Current_Barcode_Sharp.Rows.Count = 0 Then Return False

            Dim objBarcodeSharp As New Barcode_Sharp(objBusiness_User)

            With objBarcodeSharp
                .Barcode = pstrBarcode
                If .Split_Barcode(_Current_Barcode_Sharp) = True Then
                    Me.txtBarcode.Text = .Model

                    Return True
                End If
            End With

            Return False

        Catch ex As System.Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' A blank barcode shows an alert and leaves through Exit Function, which returns the default
    ''' False. A flag of 1 from the system check also returns False after clearing the box. Any
    ''' other flag value returns True.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Try
            Dim objBusiness As New Business_Layer
            Dim strBarcode As String = Me.txtBarcode.Text.Trim
            If strBarcode = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
                Me.txtBarcode.Text = ""
                Me.txtBarcode.Focus()
                Exit Function
            End If
            Dim pFlag As Integer
            pFlag = objBusiness.CheckBarcodeAdjust_IN_System(_objBusiness_User, strBarcode)
            Select Case pFlag
                Case 1
                    _MsgAlert.ShowMessage("ไม่พบบาร์โค้ดในระบบ")

                    Me.txtBarcode.Text = ""
                    Me.txtBarcode.Focus()

                    Return False
            End Select
            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Runs only while cboTag is bound, since ClearText sets its DataSource to Nothing and the
    ''' first line then exits. The item detail is reloaded whenever the selection changes.
    ''' </summary>
    Private Sub cboTag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTag.SelectedIndexChanged
        Try
            If Me.cboTag.DataSource Is Nothing Then Exit Sub
            LoadAdjust_Data(Me.cboTag.SelectedValue.ToString)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The query is keyed by adjustment, location and barcode text. Single-value fields come from
    ''' the first row, while the system quantity adds up Qty_Bal across all rows.
    ''' </summary>
    Sub LoadAdjust_Data(ByVal pTag_No As String)
        Try
            Dim objDataTable As New DataTable
            Dim objDataTmp As New DataTable

            Dim objDataSet As New DataSet
            Dim objBusinessTmp As New Business_Layer
            With Me
                Select Case AppMode
                    Case Mode.Offline

                    Case Mode.Online
                        objDataSet = objBusinessTmp.GetAdjust_ItemDetail(_objBusiness_User, _Adjust_Index, Me.txtLocation.Text, Me.txtBarcode.Text)
                        objDataTable = objDataSet.Tables(0)
                End Select
                If objDataTable.Rows.Count > 0 Then
                    .txtModel.Text = objDataTable.Rows(0)("SKU_ID").ToString
                    .txtSku_Name.Text = objDataTable.Rows(0)("SKU_Description").ToString
                    .txtOrder_Date.Text = objDataTable.Rows(0)("Order_Date").ToString
                    .txtPlot.Text = objDataTable.Rows(0)("Plot").ToString
                    Me.cboItemStatus.Text = objDataTable.Rows(0)("ItemStatus_Des").ToString
                    ' The filter "1=1" matches every row. For example, two rows with Qty_Bal 4 and
                    ' 6 show 10.
                    .txtSys_Qty.Text = objDataTable.Compute("SUM(Qty_Bal)", "1=1").ToString
                    .txtSys_Unit.Text = objDataTable.Rows(0)("Package_sku").ToString
                    ' The adjust unit starts out the same as the system unit, taken from
                    ' Package_sku.
                    .txtAdjust_Unit.Text = objDataTable.Rows(0)("Package_sku").ToString

                    ' Stores the first row's line key, which a later save uses to update this
                    ' line.
                    _AdjustItemLocation_Index = objDataTable.Rows(0)("AdjustItemLocation_Index").ToString
                    .dgAdjust_Detail.TableStyles(0).MappingName = objDataTable.TableName
                    .dgAdjust_Detail.DataSource = objDataTable
                Else
                    ' With no rows, every detail field is cleared, so no values from a previous
                    ' item are left on screen.
                    ClearText()
                End If
            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Resets the entry fields and the line state ready for the next scan. The location is emptied
    ''' only when chkClearLocation is True.
    ''' </summary>
    Sub ClearText()
        Try
            Me.txtModel.Text = ""
            Me.txtSku_Name.Text = ""
            Me.txtOrder_Date.Text = ""
            Me.txtPlot.Text = ""
            Me.txtSys_Qty.Text = ""
            Me.txtSys_Unit.Text = ""
            Me.txtAdjust_Qty.Text = ""
            Me.txtAdjust_Unit.Text = ""
            If chkClearLocation = True Then Me.txtLocation.Text = ""
            Me.txtItemStatus.Text = ""
           
            Me.txtBarcode.Text = ""
            _AdjustItemLocation_Index = ""

            ' Unbinding cboTag makes cboTag_SelectedIndexChanged return early until it is bound
            ' again.
            With Me.cboTag
                .ValueMember = "Tag_No"
                .DisplayMember = "Tag_No"
                .DataSource = Nothing
            End With
            Me.txtLocation.Focus()
            ' Resetting this sends the next save down the update path unless a new barcode scan
            ' sets it again.
            isNewadjustLocation = False
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Close()


    End Sub


    ''' <summary>
    ''' Saves the typed quantity. The text must be numeric. When isNewadjustLocation is False an
    ''' existing line is updated; otherwise a line is inserted, or reused if the server already has
    ''' one. Early exits skip the grid reload at the end.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim objDataTable As New DataTable
            Dim objDataSet As New DataSet
            Dim objBusinessTmp As New Business_Layer

            If IsNumeric(Me.txtAdjust_Qty.Text) = False Then
                _MsgAlert.ShowMessage("กรุณากรอกจำนวน")
                Exit Sub
            End If
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    If isNewadjustLocation = False Then

                        Dim strLocation_Index As String = ""

                        ' A blank barcode means an empty location is being counted. Its location
                        ' index is looked up and passed to the update, while the line key stays
                        ' whatever was loaded earlier.
                        If Me.txtBarcode.Text.Trim = "" Then
                            strLocation_Index = ""
                            ' Single quotes in the location are doubled, the usual escape for a
                            ' quote inside an SQL string literal.
                            strLocation_Index = objBusinessTmp.getlocation_Index(objBusiness_User, _
                            Me.txtLocation.Text.Trim.Replace("'", "''"))

                            If strLocation_Index = "" Then
                                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                _MsgAlert.ShowMessage("ไม่พบตำแหน่งจัดเก็บนี้ในฐานข้อมูล")

                                Me.txtLocation.Text = ""
                                Me.txtLocation.Focus()
                                Exit Sub
                            End If

                            ' An empty location may only be saved with a quantity of 0. For
                            ' example, typing 3 is rejected and typing 0 carries on to the update.
                            If Me.txtAdjust_Qty.Text > 0 Then
                                _MsgAlert.ShowMessage("กรุณาระบุ" & Me.lblAdjust_Qty.Text & "เป็น 0 ถ้าตำแหน่งไม่มีสินค้า")
                                Me.txtAdjust_Qty.Focus()
                                Exit Sub
                            End If
                        Else
                            ' With a barcode, the line is found by adjustment, location, barcode
                            ' and the item-status key that LoadItemStatus_Adjust left in
                            ' txtItemStatus.Tag. strLocation_Index stays empty on this path.
                            objDataSet = objBusinessTmp.GetAdjustItemLocation_SKU_ItemStatus(_objBusiness_User, _
                                  _Adjust_Index, Me.txtLocation.Text, Me.txtBarcode.Text, Me.txtItemStatus.Tag)

                            objDataTable = objDataSet.Tables(0)
                            _AdjustItemLocation_Index = objDataTable.Rows(0)("AdjustItemLocation_Index")

                        End If

                        ' On success the location is cleared as well as the item fields, ready for
                        ' the next location.
                        If objBusinessTmp.Update_Adjust_Quantity(_objBusiness_User, _AdjustItemLocation_Index, _
                                        _Adjust_Index, Me.txtAdjust_Qty.Text, strLocation_Index) = True Then
                            _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                            chkClearLocation = True
                            ClearText()

                        Else
                            _MsgAlert.ShowMessage("การบันทึกข้อมูลผิดพลาด")

                        End If

                    Else
                        Dim pAdjustItemLocationCreate As Integer = 0

                        ' Checks whether a line for this location and barcode already exists. If
                        ' it does, its key is reused with create flag 0; if not, the key is empty
                        ' and flag 1 is passed to the insert.
                        objDataSet = objBusinessTmp.getAdjustItemLocationIndex_NoITem(_objBusiness_User, _
                        _Adjust_Index, Me.txtLocation.Text, Me.txtBarcode.Text)
                        objDataTable = objDataSet.Tables(0)
                        If objDataSet.Tables(0).Rows.Count > 0 Then
                            _AdjustItemLocation_Index = CType(objDataTable.Rows(0)("AdjustItemLocation_Index"), String)
                            pAdjustItemLocationCreate = 0
                        Else
                            _AdjustItemLocation_Index = ""
                            pAdjustItemLocationCreate = 1
                        End If

                        If objBusinessTmp.insert_Adjust_Quantity(_objBusiness_User, _AdjustItemLocation_Index, _
                                        _Adjust_Index, Me.txtAdjust_Qty.Text, Me.txtLocation.Text, Me.txtBarcode.Text, _
                                        pAdjustItemLocationCreate) = True Then
                            _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                            chkClearLocation = True
                            ClearText()

                        Else
                            _MsgAlert.ShowMessage("การบันทึกข้อมูลผิดพลาด")

                        End If
                    End If
            End Select
            ' The grid is reloaded after either path, whether or not the save succeeded.
            LoadAdjust_DataSourceOnly(Me._Adjust_Index)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the grid and its remaining-count label on demand.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            LoadAdjust_DataSourceOnly(Me.Adjust_Index)
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Reads the line key from the grid's current row in its bound DataTable and records that line
    ''' as not found, with quantity 0. The grid is reloaded whether or not the call succeeds.
    ''' </summary>
    Private Sub btnNoList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoList.Click
        Try
            Dim objbusinessTmp As New Business_Layer
            Dim objDataTable As New DataTable

            objDataTable = dgAdjust_Detail.DataSource
            With objDataTable.Rows(dgAdjust_Detail.CurrentRowIndex)
                If objbusinessTmp.Update_Adjust_Quantity_No_Adjust(_objBusiness_User, _
                        .Item("AdjustItemLocation_Index"), _Adjust_Index, 0, "") = True Then

                    _MsgAlert.ShowMessage("ยืนยันไม่พบรายการ")
                End If
            End With
            LoadAdjust_DataSourceOnly(_Adjust_Index)

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
    End Sub

    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        ' The handler does its work only when AccessKey(e) returns True.
        If AccessKey(e) = True Then
            Try
                Dim objDataTable As New DataTable
                Dim objDataSet As New DataSet
                With Me
                    Select Case AppMode
                        Case Mode.Offline

                        Case Mode.Online
                            Dim objBusinessTmp As New Business_Layer
                            ' Checks whether the location belongs to this adjustment, passing an
                            ' empty SKU and False as the last argument.
                            Dim chkAdjust As Boolean = objBusinessTmp.ChkAdjustByLocationBarcode(_objBusiness_User, _Adjust_Index, Me.txtLocation.Text.Trim, "", False)
                            If chkAdjust = False Then
                                _MsgAlert.ShowMessage("ไม่มีตำแหน่ง : " & Me.txtLocation.Text & "ในระบบ")
                                chkClearLocation = True
                                ' An unknown location clears every field, including the location,
                                ' so the user rescans it.
                                ClearText()
                                Me.txtLocation.Focus()

                                Exit Sub
                            End If

                            ' A valid location moves focus to the barcode box for the next scan.
                            Me.txtBarcode.Focus()

                    End Select
                End With
            Catch ex As Exception
                _MsgAlert.ShowMessage(ex.ToString)

            End Try
        End If
    End Sub

    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        If AccessKey(e) = True Then
            Try
                Dim objBusiness As New Business_Layer
                Dim objDataSet As New DataSet
                Dim objDataTable As New DataTable

                ' The split runs first, so Checking_Barcode and everything after it see the model
                ' text that Split_Barcode may have written into txtBarcode.
                _Is_Barcode_Sharp = Split_Barcode(Me.txtBarcode.Text)
                If Checking_Barcode() = False Then Exit Sub
                Dim objDataTmp As New DataTable
                Dim objDataSetTmp As New DataSet

                Dim objBusinessTmp As New Business_Layer


                Select Case AppMode
                    Case Mode.Offline

                    Case Mode.Online
                        Dim pDataTable As New DataTable
                        Dim pStringBarcode As String = ""

                        pStringBarcode = Me.txtBarcode.Text

                        ' Looks up every SKU that matches the barcode. The number of rows returned
                        ' decides the next step.
                        pDataTable = objBusinessTmp.Checking_Barcode_Dupp(objBusiness_User, pStringBarcode).Tables(0)

                        Select Case pDataTable.Rows.Count
                            Case Is > 1

                                ' Builds a quoted, comma-separated list for the picker. For
                                ' example, SKUs S1 and S2 give ('S1','S2').
                                Dim pStrBarcode1 As String = "("
                                For i As Integer = 0 To pDataTable.Rows.Count - 1
                                    If i = 0 Then
                                        pStrBarcode1 &= "'" & pDataTable.Rows(i)("Sku_Index").ToString & "'"
                                    Else
                                        pStrBarcode1 &= ",'" & pDataTable.Rows(i)("Sku_Index").ToString & "'"
                                    End If

                                Next

                                pStrBarcode1 &= ")"

                                Dim pfrmPickingItem As New LP_frmPickingItem_Select
                                pfrmPickingItem.objBusiness_User = _objBusiness_User
                                pfrmPickingItem.StrBarcode1_Sku = pStrBarcode1

                                pfrmPickingItem.ShowDialog()
                                pfrmPickingItem.Dispose()
                                ' If the picker returns an empty Sku_Index, the scan stops here.
                                If pfrmPickingItem.Sku_Index <> "" Then
                                    _StrSku_Index = pfrmPickingItem.Sku_Index
                                Else
                                    Exit Sub
                                End If


                            Case 0
                                _MsgAlert.ShowMessage("ไม่พบ Barcode ใน ระบบกรุณาตรวจสอบ")
                                Exit Sub


                            ' Because 0 and more than 1 are handled above, this case is reached
                            ' only when exactly one row is returned.
                            Case Is <= 1

                                _StrSku_Index = pDataTable.Rows(0)("Sku_Index").ToString

                        End Select


                        ' Checks whether this SKU already has a line in the adjustment at this
                        ' location, this time passing True as the last argument.
                        If objBusinessTmp.ChkAdjustByLocationBarcode(_objBusiness_User, _
                        _Adjust_Index, Me.txtLocation.Text, _StrSku_Index, True) = False Then

                            ' When it has no line, the user is asked whether to add the model to
                            ' the count.
                            _MsgConfirm.SetMessage("ต้องการเพิ่ม Model : " & Me.txtBarcode.Text & "ในรายการตรวจนับใช่หริอไม่")
                            If _MsgConfirm.ShowDialog() = DialogResult.Yes Then

                                If Me.txtBarcode.Text = "" Then
                                    _MsgAlert.ShowMessage("กรุณากรอก Model")
                                    Me.txtBarcode.Focus()
                                    Exit Sub
                                End If

                                Dim objDataSetItem As New DataSet
                                Dim objDataTableItem As New DataTable

                                objDataSetItem = objBusinessTmp.GetSKU_DetailByBarcode(_objBusiness_User, _StrSku_Index)
                                objDataTableItem = objDataSetItem.Tables(0)
                                ' The fields are filled from the SKU record and
                                ' isNewadjustLocation is set, so the next save inserts a new line.
                                If objDataTableItem.Rows.Count > 0 Then
                                    Me.txtModel.Text = objDataTableItem.Rows(0)("sku_id")
                                    Me.txtSku_Name.Text = objDataTableItem.Rows(0)("Product_Name_th")
                                    Me.cboItemStatus.Text = "2111"
                                    Me.txtAdjust_Unit.Text = objDataTableItem.Rows(0)("Package_Id")
                                    isNewadjustLocation = True
                                    Me.txtAdjust_Qty.Focus()
                                Else
                                    _MsgAlert.ShowMessage("ไม่มี Model : " & Me.txtBarcode.Text & "ในระบบ")
                                    ' Clears the item fields but keeps the location, so the user
                                    ' can scan a different barcode there.
                                    chkClearLocation = False
                                    ClearText()
                                    Me.txtBarcode.Text = ""
                                    Me.txtSku_Name.Text = ""

                                    Me.txtBarcode.Focus()
                                    Exit Sub
                                End If
                            Else
                                ' Declining the add clears the barcode and moves focus to the
                                ' quantity box.
                                Me.txtBarcode.Text = ""
                                Me.txtAdjust_Qty.Focus()
                            End If
                        Else
                            ' The SKU already has a line here, so the next save updates it.
                            isNewadjustLocation = False
                            objDataSet = objBusinessTmp.GetAdjustItemLocation_SKU(_objBusiness_User, _
                                    _Adjust_Index, Me.txtLocation.Text, _StrSku_Index)
                            objDataTable = objDataSet.Tables(0)
                            If objDataTable.Rows.Count > 0 Then
                                If Me.txtBarcode.Text <> "" Then
                                    With objDataTable
                                        Me.txtModel.Text = .Rows(0)("sku_id")
                                        Me.txtSku_Name.Text = .Rows(0)("Product_Name_th")
                                        ' Also fills txtItemStatus and its Tag, which the save
                                        ' uses to find the exact line.
                                        LoadItemStatus_Adjust(.Rows(0)("sku_Index"), Me.txtLocation.Text.Trim)
                                        Me.txtAdjust_Unit.Text = .Rows(0)("Package_sku")

                                    End With
                                Else
                                    ' Runs only when the barcode box is empty at this point. It
                                    ' fills placeholder texts, sets the quantity to 0 and takes
                                    ' the line key from the first row.
                                    With objDataTable
                                        Me.txtModel.Text = "NULL"
                                        Me.txtSku_Name.Text = "NULL"
                                        Me.txtAdjust_Unit.Text = "NULL"
                                        Me.txtAdjust_Qty.Text = 0

                                        _AdjustItemLocation_Index = .Rows(0)("AdjustItemLocation_Index")

                                    End With
                                End If
                            End If
                            Me.txtAdjust_Qty.Focus()

                        End If


                End Select
              
            Catch ex As Exception
                ' Unlike the other handlers, errors here show only ex.Message, not the full
                ' exception text.
                _MsgAlert.ShowMessage(ex.Message)

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Pressing the key accepted by AccessKey in the quantity box runs the same save as btnSave.
    ''' btnSave_Click catches and shows its own exceptions.
    ''' </summary>
    Private Sub txtAdjust_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdjust_Qty.KeyPress
        If AccessKey(e) = True Then
            Try
                btnSave_Click(sender, e)
            Catch ex As Exception
                _MsgAlert.ShowMessage(ex.Message)
            End Try

        End If
    End Sub
End Class
