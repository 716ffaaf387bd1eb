''' <summary>
''' Runs a stock-count adjustment screen. The operator enters a location, scans a barcode and
''' records a counted quantity against the adjustment document in Adjust_Index. All reads and writes
''' go through WebReference.Business_Layer calls that carry the session in objBusiness_User. Enter
''' in txtLocation checks the location, and Enter in txtBarcode resolves the scan to one SKU, asking
''' the user when several match, and decides whether that SKU already has a count line there. Enter
''' in txtAdjust_Qty saves. The fields _StrSku_Index, _AdjustItemLocation_Index and
''' isNewadjustLocation carry the barcode step's outcome into btnSave_Click, which updates or
''' inserts a line, clears the inputs and reloads the grid.
''' </summary>
Public Class frmAdjustDetail
    Private _MsgAlert As New LP_frmMsgAlert()
    Private _MsgConfirm As New LP_frmMsgConfirm()
    ''' <summary>
    ''' Becomes True only after the user agrees to add a SKU that has no count line at the location.
    ''' It sends btnSave_Click down the insert path, and ClearText sets it back to False.
    ''' </summary>
    Private isNewadjustLocation As Boolean = False
    ''' <summary>
    ''' Barcode-splitting rules fetched once at load. Split_Barcode returns False while this table
    ''' has no rows.
    ''' </summary>
    Private _Current_Barcode_Sharp As New DataTable()
    ''' <summary>
    ''' Result of the last Split_Barcode attempt, set on every barcode Enter.
    ''' </summary>
    Private _Is_Barcode_Sharp As Boolean = False
    Private _objBusiness_User As New WebReference.Session()
    Private _AppMode As Mode = Mode.Online
    Private _Adjust_Index As String = ""
    ''' <summary>
    ''' Key of the count line that a save acts on. LoadAdjust_Data, the barcode step or the save
    ''' lookups fill it, and ClearText empties it.
    ''' </summary>
    Private _AdjustItemLocation_Index As String = ""
    ''' <summary>
    ''' Tells ClearText whether to empty txtLocation too. It is True after a save or an unknown
    ''' location, so the next count starts at a new location, and False when only the model was not
    ''' found, so the location is kept.
    ''' </summary>
    Private chkClearLocation As Boolean = False
    ''' <summary>
    ''' SKU resolved by the barcode step and later passed to the save calls. It is also exposed as
    ''' Sku_Index.
    ''' </summary>
    Private _StrSku_Index As String = ""

    Enum Mode
        Online
        Offline
    End Enum

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Public Property AppMode() As [Mode]
        Get
            Return _AppMode
        End Get
        Set(ByVal Value As [Mode])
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

    Public Property Sku_Index() As String
        Get
            Return _StrSku_Index
        End Get
        Set(ByVal Value As String)
            _StrSku_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' The order matters: the status list and barcode rules must exist before any scan, and the
    ''' grid is loaded last. At load txtLocation is still empty, so the first grid holds the detail
    ''' with no location filter. Any failure here shows the full exception text.
    ''' </summary>
    Private Sub LP_frmAdjustDetail_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtLocation.Focus()
            LoadNewItemStatus()
            Load_Barcode_Sharp()
            Me.LoadAdjust_DataSourceOnly(Me._Adjust_Index)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the server with an empty filter and keeps only the first returned table. Errors go to
    ''' the caller, here the Load handler.
    ''' </summary>
    Private Sub Load_Barcode_Sharp()
        Try
            Dim objBizDynamic As New WebReference.Business_Layer
            Dim dsCurrentDetail As New DataSet

            dsCurrentDetail = objBizDynamic.GetDataBarcode_Sharp(_objBusiness_User, "")
            _Current_Barcode_Sharp = dsCurrentDetail.Tables(0)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Binds the status combo so that it shows ItemStatus_Id while its value is ItemStatus_Index.
    ''' </summary>
    Private Sub LoadNewItemStatus()
        Try
            Dim dsCurrentDetail As New DataSet
            Dim objbiz As New WebReference.Business_Layer

            dsCurrentDetail = objbiz.getItemStatus(Me._objBusiness_User, "")
            With cboItemStatus
                .DisplayMember = "ItemStatus_Id"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dsCurrentDetail.Tables(0)
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Only the first row is read, so an empty result throws on Rows(0) and the caller's handler
    ''' reports it. The Tag keeps the status index that btnSave_Click later sends when it looks up
    ''' the count line.
    ''' </summary>
    Private Sub LoadItemStatus_Adjust(ByVal pSku_Index As String, ByVal pLocation_Alias As String)
        Try
            Dim dsItemStatus As New DataSet
            Dim objbiz As New WebReference.Business_Layer
            dsItemStatus = objbiz.GetItemStatus_Adjust(_objBusiness_User, pSku_Index, pLocation_Alias)
            txtItemStatus.Text = dsItemStatus.Tables(0).Rows(0)("ItemStatus_Id").ToString
            txtItemStatus.Tag = dsItemStatus.Tables(0).Rows(0)("ItemStatus_Index").ToString

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the detail grid for the document, filtered by the current txtLocation text. Each
    ''' save, the refresh button and the not-found button call it.
    ''' </summary>
    Sub LoadAdjust_DataSourceOnly(ByVal pAdjust_Index As String)
        Try
            Dim dtCurrentDetail As New DataTable
            Dim dtItemDetail As New DataTable
            Dim dsCurrentDetail As New DataSet
            Dim objbiz As New WebReference.Business_Layer

            ' Only the Online branch fetches anything. In Offline mode dtCurrentDetail stays a new
            ' empty table, so the grid is cleared and the method exits at the row check.
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    dsCurrentDetail = objbiz.Adjust_Detail(_objBusiness_User, pAdjust_Index, txtLocation.Text)
                    dtCurrentDetail = dsCurrentDetail.Tables(0)
            End Select

            ' The grid's first table style takes effect only when its MappingName equals the bound
            ' table's name, so it is reset before each bind.
            dgAdjust_Detail.TableStyles(0).MappingName = dtCurrentDetail.TableName
            dgAdjust_Detail.DataSource = dtCurrentDetail

            ' With no rows the status label keeps its previous text.
            If dtCurrentDetail.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim dblItemCount As Double = 0
            If txtLocation.Text.Trim = "" Then
                ' Counts the rows still marked Status = 1. For example, rows with Status 1, 1 and
                ' 0 give 2, which is written into the label together with the location.
                dblItemCount = dtCurrentDetail.Compute("count(Status)", "Status = 1")
            Else
                dblItemCount = dtCurrentDetail.Compute("count(Status)", "Status = 1")
            End If
            lblMessage.Text = "ยังไม่นับ : " + dblItemCount.ToString + " รายการ ที่ตำแหน่ง : " + txtLocation.Text

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns False without calling Barcode_Sharp when the input is blank or no rules were loaded.
    ''' On success txtBarcode is overwritten with the extracted Model, so every later barcode step
    ''' works on that value, not the raw scan.
    ''' </summary>
    Public Function Split_Barcode(ByVal pstrBarcode As String) As Boolean
        Try
            Dim Barcodes_Sharp As Barcode_Sharp


            If pstrBarcode.Trim = "" Then Return False
            If _Current_Barcode_Sharp.Rows.Count = 0 Then Return False

            Barcodes_Sharp = New Barcode_Sharp(objBusiness_User)

            With Barcodes_Sharp
                .Barcode = pstrBarcode
                If .Split_Barcode(_Current_Barcode_Sharp) Then
                    txtBarcode.Text = .Model
                    Return True
                End If
            End With
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs after Split_Barcode, so it checks the possibly rewritten text. A blank box or a server
    ''' result of 1 shows an alert, clears and refocuses the box, and returns False. Any other
    ''' result passes.
    ''' </summary>
    Private Function Checking_Barcode() As Boolean
        Dim objbiz As New WebReference.Business_Layer
        Dim pSKU_ID As String = txtBarcode.Text.Trim

        If pSKU_ID = "" Then
            _MsgAlert.ShowMessage("กรุณาป้อน Barcode")
            txtBarcode.Text = ""
            txtBarcode.Focus()
            Return False
        End If

        Try
            If objbiz.CheckBarcodeAdjust_IN_System(_objBusiness_User, pSKU_ID) = 1 Then
                _MsgAlert.ShowMessage("ไม่พบบาร์โค้ดในระบบ")
                txtBarcode.Text = ""
                txtBarcode.Focus()
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ClearText sets DataSource to Nothing, and the guard stops that change from starting a load
    ''' with no selection.
    ''' </summary>
    Private Sub cboTag_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTag.SelectedIndexChanged
        Try
            If cboTag.DataSource Is Nothing Then Exit Sub
            Me.LoadAdjust_Data(cboTag.SelectedValue.ToString)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Fetches the rows for this document, location and barcode text. The first row fills the
    ''' header fields and supplies _AdjustItemLocation_Index.
    ''' </summary>
    Sub LoadAdjust_Data(ByVal pTag_No As String)
        Try
            Dim dtCurrentDetail As New DataTable
            Dim dtItemDetail As New DataTable
            Dim dsCurrentDetail As New DataSet
            Dim objbiz As New WebReference.Business_Layer

            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    dsCurrentDetail = objbiz.GetAdjust_ItemDetail(_objBusiness_User, _Adjust_Index, txtLocation.Text, txtBarcode.Text)
                    dtCurrentDetail = dsCurrentDetail.Tables(0)
            End Select

            If dtCurrentDetail.Rows.Count > 0 Then
                txtModel.Text = dtCurrentDetail.Rows(0)("SKU_ID").ToString
                txtSku_Name.Text = dtCurrentDetail.Rows(0)("SKU_Description").ToString
                txtOrder_Date.Text = dtCurrentDetail.Rows(0)("Order_Date").ToString
                txtPlot.Text = dtCurrentDetail.Rows(0)("Plot").ToString
                cboItemStatus.Text = dtCurrentDetail.Rows(0)("ItemStatus_Des").ToString
                ' System quantity is the sum of Qty_Bal over all returned rows. For example, rows
                ' holding 10 and 5 show 15.
                txtSys_Qty.Text = dtCurrentDetail.Compute("SUM(Qty_Bal)", "1=1").ToString
                txtSys_Unit.Text = dtCurrentDetail.Rows(0)("Package_sku").ToString
                ' The adjust unit starts equal to the system unit, because both come from
                ' Package_sku.
                txtAdjust_Unit.Text = dtCurrentDetail.Rows(0)("Package_sku").ToString
                _AdjustItemLocation_Index = dtCurrentDetail.Rows(0)("AdjustItemLocation_Index").ToString

                dgAdjust_Detail.TableStyles(0).MappingName = dtCurrentDetail.TableName
                dgAdjust_Detail.DataSource = dtCurrentDetail

            Else
                ' No match resets the inputs, as chkClearLocation currently decides.
                ClearText()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the screen to its start state. Focus goes back to the location box, and the insert
    ''' flag is cleared so the next save takes the update path unless a new SKU is confirmed again.
    ''' </summary>
    Sub ClearText()
        Try
            txtModel.Text = ""
            txtSku_Name.Text = ""
            txtOrder_Date.Text = ""
            txtPlot.Text = ""
            txtSys_Qty.Text = ""
            txtSys_Unit.Text = ""
            txtAdjust_Qty.Text = ""
            txtAdjust_Unit.Text = ""
            If chkClearLocation = True Then txtLocation.Text = ""
            txtItemStatus.Text = ""
            txtBarcode.Text = ""
            _AdjustItemLocation_Index = ""

            ' ValueMember and DisplayMember are set before the source is detached. Detaching it
            ' empties the tag list, and the SelectedIndexChanged handler ignores that change.
            cboTag.ValueMember = "Tag_No"
            cboTag.DisplayMember = "Tag_No"
            cboTag.DataSource = Nothing

            txtLocation.Focus()
            isNewadjustLocation = False
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the quantity by one of three paths. An update without a barcode needs a known location
    ''' and a quantity of 0. An update with a barcode looks up the line by SKU and status. The
    ''' insert runs when isNewadjustLocation is set. Every path that reaches the end reloads the
    ''' grid, even after a failure message. An early Exit Sub skips the reload.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtAdjustLocation As New DataTable
            Dim dsCurrent As New DataSet
            Dim objbiz As New WebReference.Business_Layer

            ' Anything IsNumeric rejects, such as blank or letters, stops here before any server
            ' call.
            If Not IsNumeric(txtAdjust_Qty.Text) Then
                _MsgAlert.ShowMessage("กรุณากรอกจำนวน")
                Exit Sub
            End If

            Select Case AppMode
                Case Mode.Offline


                Case Mode.Online
                    If Not isNewadjustLocation Then
                        Dim StrLocation_Index As String = ""
                        ' With no barcode the count applies to the location itself, so the
                        ' location index is fetched and later passed to Update_Adjust_Quantity.
                        If txtBarcode.Text.Trim = "" Then
                            StrLocation_Index = ""
                            ' Apostrophes in the location text are doubled before it is sent.
                            StrLocation_Index = objbiz.getlocation_Index(objBusiness_User, Me.txtLocation.Text.Trim.Replace("'", "''"))
                            If StrLocation_Index = "" Then
                                ' The cursor is reset before the alert so that the wait cursor
                                ' does not stay on screen behind it.
                                Cursor.Current = Cursors.Default
                                _MsgAlert.ShowMessage("ไม่พบตำแหน่งจัดเก็บนี้ในฐานข้อมูล")
                                With Me.txtLocation
                                    .Text = ""
                                    .Focus()
                                End With
                                Exit Sub
                            End If

                            ' The text is converted to a number for the comparison. "0" passes,
                            ' and "3" stops the save with the quantity box focused.
                            If txtAdjust_Qty.Text > 0 Then
                                _MsgAlert.ShowMessage("กรุณาระบุ" + lblAdjust_Qty.Text + "เป็น 0 ถ้าตำแหน่งไม่มีสินค้า")
                                txtAdjust_Qty.Focus()
                                Exit Sub
                            End If
                        Else
                            ' Uses the status index kept in txtItemStatus.Tag by
                            ' LoadItemStatus_Adjust. The first row's key replaces
                            ' _AdjustItemLocation_Index, and an empty result throws into the catch
                            ' below.
                            dsCurrent = objbiz.GetAdjustItemLocation_SKU_ItemStatus(_objBusiness_User, Me._Adjust_Index, txtLocation.Text, _StrSku_Index, txtItemStatus.Tag)
                            dtAdjustLocation = dsCurrent.Tables(0)
                            _AdjustItemLocation_Index = dtAdjustLocation.Rows(0)("AdjustItemLocation_Index")


                        End If

                        ' On this path StrLocation_Index is still empty whenever a barcode was
                        ' entered.
                        If objbiz.Update_Adjust_Quantity(_objBusiness_User, _AdjustItemLocation_Index, _Adjust_Index, txtAdjust_Qty.Text, StrLocation_Index) = True Then
                            _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                            chkClearLocation = True
                            ClearText()
                        Else
                            _MsgAlert.ShowMessage("การบันทึกข้อมูลผิดพลาด")
                        End If
                    Else
                        Dim intCode As Integer = 0
                        ' An existing line for this location and barcode gives its key and code 0.
                        ' Otherwise the key is empty and the code is 1, and both go to
                        ' insert_Adjust_Quantity.
                        dsCurrent = objbiz.getAdjustItemLocationIndex_NoITem(_objBusiness_User, Me._Adjust_Index, txtLocation.Text, txtBarcode.Text)
                        dtAdjustLocation = dsCurrent.Tables(0)
                        If dsCurrent.Tables(0).Rows.Count > 0 Then
                            _AdjustItemLocation_Index = dtAdjustLocation.Rows(0)("AdjustItemLocation_Index")
                            intCode = 0
                        Else
                            _AdjustItemLocation_Index = ""
                            intCode = 1
                        End If

                        If objbiz.insert_Adjust_Quantity(_objBusiness_User, _AdjustItemLocation_Index, Me._Adjust_Index, txtAdjust_Qty.Text, txtLocation.Text, _StrSku_Index, intCode) = True Then
                            _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                            chkClearLocation = True
                            ClearText()
                        Else
                            _MsgAlert.ShowMessage("การบันทึกข้อมูลผิดพลาด")
                        End If
                    End If

            End Select
            ' Reloads the grid so that the counted line's new status is shown.
            Me.LoadAdjust_DataSourceOnly(Me._Adjust_Index)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid for the current location text with no other change.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Me.LoadAdjust_DataSourceOnly(Adjust_Index)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the grid's current line with quantity 0 and an empty location through its
    ''' AdjustItemLocation_Index. The row is read from the DataTable bound to the grid at
    ''' CurrentRowIndex. The grid reloads whether or not the call reports success.
    ''' </summary>
    Private Sub btnNoList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoList.Click
        Try
            Dim objbiz As New WebReference.Business_Layer
            Dim dtAdjustDetail As New DataTable

            dtAdjustDetail = dgAdjust_Detail.DataSource
            With dtAdjustDetail.Rows(dgAdjust_Detail.CurrentRowIndex)
                If objbiz.Update_Adjust_Quantity_No_Adjust(_objBusiness_User, .Item("AdjustItemLocation_Index"), _Adjust_Index, 0, "") = True Then
                    _MsgAlert.ShowMessage("ยืนยันไม่พบรายการ")
                End If
            End With

            Me.LoadAdjust_DataSourceOnly(_Adjust_Index)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for keys that AccessKey accepts. It asks the server whether the location belongs
    ''' to this document, passing no SKU and False.
    ''' </summary>
    Private Sub txtLocation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        If AccessKey(e) Then
            Try


                Dim dtBarcode As New DataTable
                Dim dsBarcode As New DataSet
                Select Case AppMode
                    Case Mode.Offline
                    Case Mode.Online
                        Dim objbiz As New WebReference.Business_Layer
                        ' An unknown location clears every input, including the location itself,
                        ' and stops. A known one moves focus to the barcode box.
                        If objbiz.ChkAdjustByLocationBarcode(_objBusiness_User, Me._Adjust_Index, txtLocation.Text.Trim, "", False) = False Then
                            _MsgAlert.ShowMessage("ไม่มีตำแหน่ง : " + txtLocation.Text + "ในระบบ")
                            chkClearLocation = True
                            ClearText()
                            txtLocation.Focus()
                            Exit Sub
                        End If
                        Me.txtBarcode.Focus()



                End Select

            Catch ex As Exception
                _MsgAlert.ShowMessage(ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Resolves the scan to one SKU and then prepares either an existing count line or a new one.
    ''' Split_Barcode runs first so that Checking_Barcode validates the extracted model.
    ''' </summary>
    Private Sub txtBarcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode.KeyPress
        If AccessKey(e) Then
            Try
                Dim objbiz As New WebReference.Business_Layer
                Dim dsBarcode As New DataSet
                Dim dtBarcode As New DataTable

                _Is_Barcode_Sharp = Split_Barcode(txtBarcode.Text)

                If Not Checking_Barcode() Then
                    Exit Sub
                End If

                Dim dsAdjust_Data As New DataSet
                Dim dtAdjust_Data As New DataTable
                Dim obj As New WebReference.Business_Layer

                Select Case AppMode
                    Case Mode.Offline

                    Case Mode.Online
                        Dim dsBarcode_Dupp As New DataTable
                        Dim objBarcode As String = ""
                        objBarcode = txtBarcode.Text
                        ' One row comes back for each SKU that matches the barcode. The row count
                        ' decides whether to ask the user, use the only SKU, or stop.
                        dsBarcode_Dupp = obj.Checking_Barcode_Dupp(objBusiness_User, objBarcode).Tables(0)
                        Dim chk As Integer = dsBarcode_Dupp.Rows.Count
                        If chk > 1 Then
                            Dim i As Integer
                            Dim strSkuindex As String = "("

                            ' Builds a quoted, comma-separated list in brackets for the picker.
                            ' For example, SKU indexes A1 and B2 give ('A1','B2').
                            For i = 0 To dsBarcode_Dupp.Rows.Count - 1
                                If i = 0 Then
                                    strSkuindex = strSkuindex + "'" + dsBarcode_Dupp.Rows(i)("Sku_Index").ToString + "'"
                                Else
                                    strSkuindex = strSkuindex + ",'" + dsBarcode_Dupp.Rows(i)("Sku_Index").ToString + "'"
                                End If
                            Next
                            strSkuindex = strSkuindex + ")"
                            Dim fes As New LP_frmPickingItem_Select
                            fes.objBusiness_User = _objBusiness_User
                            fes.StrBarcode1_Sku = strSkuindex
                            fes.ShowDialog()
                            fes.Dispose()
                            ' If the picker returns "", no product was chosen and the scan stops
                            ' here.
                            If fes.Sku_Index = "" Then Exit Sub
                            _StrSku_Index = fes.Sku_Index

                        ElseIf chk = 0 Then
                            _MsgAlert.ShowMessage("ไม่พบ Barcode ใน ระบบกรุณาตรวจสอบ")

                            Exit Sub
                        Else
                            _StrSku_Index = dsBarcode_Dupp.Rows(0)("Sku_Index").ToString
                        End If

                        ' Called with True and the SKU: False means this SKU has no count line at
                        ' the location yet, so the user is asked whether to add it.
                        If obj.ChkAdjustByLocationBarcode(_objBusiness_User, Me._Adjust_Index, txtLocation.Text, _StrSku_Index, True) = False Then
                            _MsgConfirm.SetMessage("ต้องการเพิ่ม Model : " + txtBarcode.Text + "ในรายการตรวจนับใช่หริอไม่")
                            If _MsgConfirm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                                If txtBarcode.Text = "" Then
                                    _MsgAlert.ShowMessage("กรุณากรอก Model")
                                    txtBarcode.Focus()
                                    Exit Sub
                                End If
                                Dim dsa As New DataSet
                                Dim dta As New DataTable

                                ' The new line's fields come from the SKU master. Setting
                                ' isNewadjustLocation makes the next save insert instead of
                                ' update.
                                dsa = obj.GetSKU_DetailByBarcode(_objBusiness_User, _StrSku_Index)
                                dta = dsa.Tables(0)
                                If dta.Rows.Count > 0 Then
                                    txtModel.Text = dta.Rows(0)("sku_id")
                                    txtSku_Name.Text = dta.Rows(0)("Product_Name_th")
                                    ' This text is set as is and selects no combo item by value.
                                    cboItemStatus.Text = "2111"
                                    txtAdjust_Unit.Text = dta.Rows(0)("Package_Id")
                                    isNewadjustLocation = True
                                    txtAdjust_Qty.Focus()
                                Else
                                    _MsgAlert.ShowMessage("ไม่มี Model : " + txtBarcode.Text + "ในระบบ")
                                    ' Only the model was rejected, so the location is kept for the
                                    ' next scan.
                                    chkClearLocation = False
                                    ClearText()
                                    txtBarcode.Text = ""
                                    txtSku_Name.Text = ""
                                    txtBarcode.Focus()
                                    Exit Sub
                                End If
                            Else
                                ' When the user declines, the barcode is cleared and
                                ' isNewadjustLocation keeps its current value.
                                txtBarcode.Text = ""
                                txtAdjust_Qty.Focus()
                            End If

                        Else
                            ' The SKU already has a line here, so the save will update it.
                            isNewadjustLocation = False
                            dsAdjust_Data = obj.GetAdjustItemLocation_SKU(_objBusiness_User, Me._Adjust_Index, txtLocation.Text, _StrSku_Index)
                            dtAdjust_Data = dsAdjust_Data.Tables(0)
                            If dtAdjust_Data.Rows.Count > 0 Then
                                If txtBarcode.Text <> "" Then
                                    With dtAdjust_Data
                                        txtModel.Text = .Rows(0)("sku_id")
                                        txtSku_Name.Text = .Rows(0)("Product_Name_th")
                                        ' This call fills txtItemStatus and its Tag, which the
                                        ' barcode path of btnSave_Click needs.
                                        LoadItemStatus_Adjust(.Rows(0)("sku_Index"), txtLocation.Text.Trim)
                                        txtAdjust_Unit.Text = .Rows(0)("Package_sku")
                                    End With
                                Else
                                    With dtAdjust_Data
                                        ' With an empty barcode, placeholder text and a quantity
                                        ' of 0 are shown, and the line's key is taken directly.
                                        txtModel.Text = "NULL"
                                        txtSku_Name.Text = "NULL"
                                        txtAdjust_Unit.Text = "NULL"
                                        txtAdjust_Qty.Text = 0
                                        _AdjustItemLocation_Index = .Rows(0)("AdjustItemLocation_Index")
                                    End With
                                End If
                            End If
                            txtAdjust_Qty.Focus()
                        End If

                End Select


            Catch ex As Exception
                ' Only the exception message is shown here, not the full text.
                _MsgAlert.ShowMessage(ex.Message)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Enter in the quantity box runs the same save as the button. btnSave_Click catches its own
    ''' errors.
    ''' </summary>
    Private Sub txtAdjust_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdjust_Qty.KeyPress
        If AccessKey(e) Then
            Try
                btnSave_Click(sender, e)
            Catch ex As Exception
                _MsgAlert.ShowMessage(ex.Message)
            End Try
        End If
    End Sub

End Class
