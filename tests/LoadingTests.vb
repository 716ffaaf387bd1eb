''' <summary>
''' Tests loading. Carton TAGs are scanned into frmLoadingDetail from frmMenu, and LP_frmMenu's
''' release list leads to LP_frmLoadingDetail, loaded by quantity, by serial number, with serial
''' changes and with a SKU edit. Each test opens a screen with Open, then runs actions through
''' Drive, giving handlers in the order that screens and messages are expected to appear. Handlers
''' are nested when a handled screen opens more. Release and LoadSalesOrder are the two ways to
''' reach LP_frmLoadingDetail. Results are checked through the grids' bound tables, button captions
''' and the server's pending counts.
''' </summary>
Public Class LoadingTests
    Inherits WmsTest

    ' A carton TAG as ConvertTAG reads it.
    Friend Shared Function Tag(ByVal so As String, ByVal lot As String, ByVal sku As String, ByVal qty As Integer, ByVal guid As String) As String
        ' Fifteen fields joined by "|": three zeros, the order, the lot, two empty fields, the
        ' SKU, a fixed code, the quantity twice, "1", two fixed fields and the carton's guid,
        ' which makes each carton distinct.
        Return String.Join("|", {"0", "0", "0", so, lot, "", "", sku, "0010000000001", qty, qty, "1", "01/01/2026", "01/01/2031", guid})
    End Function

    ''' <summary>
    ''' Index 2 of the pending counts is the figure that frmMenu's loading button shows.
    ''' </summary>
    Private Shared Function PendingLoads() As Integer
        Return CInt(Counts()(2))
    End Function

    ''' <summary>
    ''' Reads a grid's rows from its bound DataTable rather than from the grid's display.
    ''' </summary>
    Private Shared Function Rows(ByVal grid As DataGrid) As DataRow()
        Return DirectCast(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToArray()
    End Function

    <Fact>
    Public Sub TagsLoadWithdrawalAndConfirmItOffTheList()
        Dim before As Integer = PendingLoads()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Assert.EndsWith("[" & before & "]", menu.btnLoading.Text)
        Drive(Sub() Click(menu, "btnLoading"),
              [On](Of frmLoadingMain)(
                  Sub(m)
                      ' Entering the withdrawal number filters the list to its single sales order,
                      ' which btnSelect then opens.
                      Enter(m.txtSalesOrder_No, "WD-LD0001")
                      Assert.Equal("SO-LD0001", Rows(m.grdSO_Status_Loading).Single()("SalesOrder_No"))
                      Drive(Sub() Click(m, "btnSelect"),
                            [On](Of frmLoadingDetail)(
                                Sub(d)
                                    Enter(d.txtVehicle_License_No, "70LD01")
                                    ' An accepted carton raises no screen, so it is entered
                                    ' without Drive, and only 4 of the first SKU are loaded so
                                    ' far.
                                    Enter(d.txtBarcode, Tag("SO-LD0001", "L2601", "0010000000001", 4, "LD-C0001"))
                                    ' Confirming while lines are short is refused, so the detail
                                    ' screen stays open for the remaining cartons.
                                    Drive(Sub() Click(d, "btnConfirm"), Message("มีรายการที่ยิงไม่ครบ"))
                                    For Each t As String In {Tag("SO-LD0001", "L2601", "0010000000001", 4, "LD-C0002"),
                                                             Tag("SO-LD0001", "L2602", "0010000000003", 5, "LD-C0003"),
                                                             Tag("SO-LD0001", "L2602", "0010000000003", 5, "LD-C0004")}
                                        Enter(d.txtBarcode, t)
                                    Next
                                    ' Two cartons of 4 for the first SKU give 8 loaded of 8, and
                                    ' two of 5 for the second give 10 of 10, so both lines are
                                    ' full before the confirm.
                                    Assert.Equal({"8/8", "10/10"}, Rows(d.grdLoadingItem).Select(Function(r) String.Format("{0}/{1}", r("Loading_QTY"), r("Total_Qty_WithDraw"))))
                                    Drive(Sub() Click(d, "btnConfirm"), Message("บันทึกรายการเรียบร้อย"))
                                    d.Close()
                                End Sub))
                      ' Once confirmed, the withdrawal leaves frmLoadingMain's list, and the menu
                      ' caption drops by one.
                      Assert.DoesNotContain(Rows(m.grdSO_Status_Loading), Function(r) r("Withdraw_No") = "WD-LD0001")
                      m.Close()
                  End Sub))
        Assert.EndsWith("[" & (before - 1) & "]", menu.btnLoading.Text)
    End Sub

    <Fact>
    Public Sub TagsMalformedOffTheDocumentAlreadyLoadedOrTooManyAreRefused()
        ' Opened directly with the withdrawal index and order number set, so no list screen is
        ' involved.
        Dim d As frmLoadingDetail = Open(New frmLoadingDetail With {.objBusiness_User = Login(), .Withdraw_Index = "LD00000001", .SalesOrder_No_DO = "SO-LD0001"})
        Dim carton As String = Tag("SO-LD0001", "L2601", "0010000000001", 4, "LD-C0001")
        ' ConvertTAG's first field 1, or a text that is no TAG, is refused as malformed.
        Drive(Sub() Enter(d.txtBarcode, "1" & carton.Substring(1)), Message("Barcode ไม่ถูกต้อง"))
        ' Plain text with no "|" separators is refused with the same message as a bad first field.
        Drive(Sub() Enter(d.txtBarcode, "LD-C0001"), Message("Barcode ไม่ถูกต้อง"))
        ' A well-formed TAG for an order that is not on this document is refused.
        Drive(Sub() Enter(d.txtBarcode, Tag("SO-LD0009", "L2601", "0010000000001", 4, "LD-C0009")), Message("ไม่พบสินค้าในใบเบิก"))
        ' This first carton is accepted and loads 4, so that scanning the same guid again and the
        ' extra carton below are both refused.
        Enter(d.txtBarcode, carton)
        Drive(Sub() Enter(d.txtBarcode, carton), Message("Barcode ซ้ำ"))
        ' A carton of 6 on top of the 4 already loaded is refused, and row 0 stays at 4.
        Drive(Sub() Enter(d.txtBarcode, Tag("SO-LD0001", "L2601", "0010000000001", 6, "LD-C0005")), Message("ไม่สามารถเบิกเกินรายการได้"))
        Assert.Equal(4.0, Rows(d.grdLoadingItem)(0)("Loading_QTY"))
    End Sub

    ' LP_frmMenu's "รอตรวจปล่อยรถ": the order found in LP_frmSORelease and loaded in LP_frmLoadingDetail; it then leaves the list.
    Private Shared Sub Release(ByVal so As String, ByVal handler As Action(Of LP_frmLoadingDetail))
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnLoading"),
              [On](Of LP_frmSORelease)(
                  Sub(r)
                      Enter(r.txtSalesOrder_No, so)
                      ' On infers LP_frmLoadingDetail from the handler's type, so the detail
                      ' screen must be the first that btnSelect opens.
                      Drive(Sub() Click(r, "btnSelect"), [On](handler))
                      ' After the handler returns, the release list no longer holds the order that
                      ' was loaded.
                      Assert.DoesNotContain(Rows(r.grdSalesOrder), Function(x) x("SalesOrder_No") = so)
                      r.Close()
                  End Sub))
    End Sub

    ' WD-PK-001 picked in frmMenu's "เบิกสินค้า", then its SO-PK-001 loaded to the end.
    <Fact>
    Public Sub PickedWithdrawalLoadsBySalesOrderOffTheReleaseList()
        ' WD-PK-001 is picked first through the plain menu so that its order SO-PK-001 shows on
        ' the release list used below.
        Dim plain As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(plain, "btnPicking"),
              [On](Of frmPickingMain)(
                  Sub(m)
                      Drive(Sub() Click(m, "btnPick"),
                            [On](Of LP_frmPickingItem_Non_SN)(
                                Sub(p)
                                    Enter(p.txtBarcode, "8850000000011")
                                    ' The first picked line gives a save message; the last line
                                    ' finishes the document with a different one.
                                    Drive(Sub() Enter(p.txtLocation, "A-01-01"), Message("บันทึกข้อมูลการเบิกเรียบร้อย"))
                                    Enter(p.txtBarcode, "8850000000035")
                                    Drive(Sub() Enter(p.txtLocation, "A-02-01"), Message("เบิกสินค้าเรียบร้อยแล้ว"))
                                End Sub))
                      m.Close()
                  End Sub))
        Release("SO-PK-001",
            Sub(d)
                ' Both lines start with nothing loaded, out of 2 and 5, the quantities entered
                ' below.
                Assert.Equal({"0/2", "0/5"}, Rows(d.grdLoadingItem).Select(Function(x) x("Pending_Qty").ToString()))
                Enter(d.txtVehicle_License_No, "70LD02")
                Enter(d.txtBarcode, "8850000000011")
                Drive(Sub() Enter(d.txtTotal_Qty, "2"), Message("บันทึกข้อมูลเรียบร้อยแล้ว"))
                Enter(d.txtBarcode, "8850000000035")
                ' The last quantity completes the order, so the line's message and then the
                ' order's message come in that order.
                Drive(Sub() Enter(d.txtTotal_Qty, "5"), Message("Load สินค้าเรียบร้อยแล้ว"), Message("บันทึกข้อมูล และ Load สินค้าเรียบร้อยแล้ว"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SalesOrderLoadsByQuantityAndSerialOffTheReleaseList()
        Release("SO-LD0002",
            Sub(d)
                ' The serial line already shows 1 of 2 loaded, while the quantity line shows 0 of
                ' 5.
                Assert.Equal({"0/5", "1/2"}, Rows(d.grdLoadingItem).Select(Function(x) x("Pending_Qty").ToString()))
                Enter(d.txtVehicle_License_No, "70LD01")
                Assert.Equal("สมศักดิ์ ขับดี", d.txtDriver_Name.Text)
                Drive(Sub() Click(d, "btnAuto"), Message("กรุณาป้อนจำนวนตาม DO/SO"))
                Drive(Sub() Enter(d.txtTotal_Qty, "5"), Message("บันทึกข้อมูลเรียบร้อยแล้ว"))
                ' 5 entered plus the 1 already loaded gives 6 of 5 + 2 = 7.
                Assert.Equal("6/7", d.lblRemain.Text)
                ' Maps the scanned code to the document through the service, so that the next scan
                ' resolves; Call is needed because a statement cannot start with New.
                Call New WebReference.Business_Layer().InsertBarcodeMapping(Login(), "LD00000001", "7770040")
                ' Handlers in order: the serial screen this scan opens, then the order's message
                ' raised after it closes.
                Drive(Sub() Enter(d.txtBarcode, "7770040"),
                      [On](Of LP_frmLoadingItem_SN)(
                          Sub(s)
                              Drive(Sub() Enter(s.txtBarcode, "8850000400011"))
                              ' The second serial fills the line, giving a line message and a save
                              ' message inside the serial screen.
                              Drive(Sub() Enter(s.txtSN, "TV40-0002"), Message("Loading สินค้ารายการนี้ครบแล้ว"), Message("บันทึกข้อมูลเรียบร้อย"))
                          End Sub),
                      Message("Load สินค้าเรียบร้อยแล้ว"))
            End Sub)
    End Sub

    ' LP_frmLoadingDetail shown as LP_frmSORelease shows it.
    Private Shared Sub LoadSalesOrder(ByVal index As String, ByVal no As String, ByVal handler As Action(Of LP_frmLoadingDetail), ByVal ParamArray more() As Action(Of Form))
        ' ShowDialog blocks inside act, so the dialog takes the first handler and the screens in
        ' more go to later screens that no inner Drive claims.
        Drive(Sub() Call New LP_frmLoadingDetail With {.objBusiness_User = Login(), .SalesOrder_Index = index, .SalesOrder_No = no}.ShowDialog(), {[On](handler)}.Concat(more).ToArray())
    End Sub

    <Fact>
    Public Sub SerialsDuplicateRefusedChangedListedAndReset()
        LoadSalesOrder("LD00000002", "SO-LD0002",
            Sub(d)
                ' Scanning before a vehicle licence is entered is refused with a message.
                Drive(Sub() Enter(d.txtBarcode, "8850000400011"), Message("กรุณาป้อน ทะเบียนรถ ก่อนทุกครั้ง"))
                Enter(d.txtVehicle_License_No, "70LD02")
                Drive(Sub() Enter(d.txtBarcode, "8850000400011"),
                      [On](Of LP_frmLoadingItem_SN)(
                          Sub(s)
                              s.txtBarcode.Text = "8850000400011"
                              ' Entering TV40-0001 again is refused as a serial already on the
                              ' server, after the fill message.
                              Drive(Sub() Enter(s.txtSN, "TV40-0001"), Message("ครบแล้ว"), Message("พบข้อมูล S/N ซ้ำกัน (ใน Server)"))
                              ' Answering No to the unsaved-data question backs out of the serial
                              ' screen.
                              Drive(Sub() Click(s, "btnBack"), Question("ไม่ได้บันทึก", False))
                          End Sub))
                Drive(Sub() Click(d, "btnChange"),
                      [On](Of LP_frmLoading_Change)(
                          Sub(c)
                              Enter(c.txtBarcode_Old, "8850000400011")
                              Enter(c.txtSN_Old, "TV40-0001")
                              Enter(c.txtBarcode_New, "8850000400011")
                              ' A new serial equal to the old one is refused; a free one asks for
                              ' confirmation and then saves.
                              Drive(Sub() Enter(c.txtSN_New, "TV40-0001"), Message("S/N ตัวใหม่นี้มีการใช้อยู่ก่อนแล้ว"))
                              Drive(Sub() Enter(c.txtSN_New, "TV40-0100"), Question("เปลี่ยน S/N", True), Message("บันทึกข้อมูลเรียบร้อยแล้ว"))
                          End Sub))
                ' Tab 1 holds the serial grid, refreshed to show the single serial now changed to
                ' TV40-0100.
                d.TabControl1.SelectedIndex = 1
                Click(d, "btnRefresh_SN")
                Assert.Equal("TV40-0100", Rows(d.grdSN).Single()("Serial_No"))
                d.TabControl1.SelectedIndex = 0
                ' Row 1 is the serial line, which btnClear_SN_Model acts on; the question text
                ' must contain LD-4001.
                d.grdLoadingItem.CurrentRowIndex = 1
                Drive(Sub() Click(d, "btnClear_SN_Model"), Question("LD-4001", True), Message("เรียบร้อยแล้ว"))
                d.TabControl1.SelectedIndex = 1
                Click(d, "btnRefresh_SN")
                Assert.Empty(Rows(d.grdSN))
                ' The one serial in the grid is cleared, leaving none of the order's 7 loaded.
                Assert.Equal("0/7", d.lblRemain.Text)
                d.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub IncompleteSkuIsEditedFirstThenLoaded()
        LoadSalesOrder("LD00000003", "SO-LD0003",
            Sub(d)
                Enter(d.txtVehicle_License_No, "70LD01")
                ' This scan raises a message about incomplete product data and then the SKU edit
                ' screen, in that order.
                Drive(Sub() Enter(d.txtBarcode, "8850000400028"),
                      Message("พบข้อมูลสินค้าไม่สมบูรณ์"),
                      [On](Of LP_frmSKU_Edit_bk)(
                          Sub(k)
                              k.txtQtyPerPallet.Text = "10"
                              ' Answering No to the S/N question saves the SKU as not
                              ' serial-controlled, with 10 per pallet.
                              Drive(Sub() Click(k, "btnSave"), Question("ต้องระบุ S/N", False), Message("แก้ไขข้อมูลรายละเอียดสินค้าเรียบร้อย"))
                          End Sub))
                ' Not wrapped in Drive, so the two messages it raises go to LoadSalesOrder's
                ' driver, whose queue passes them after the dialog's handler.
                Enter(d.txtTotal_Qty, "1")
            End Sub,
            Message("Load สินค้าเรียบร้อยแล้ว"), Message("บันทึกข้อมูล และ Load สินค้าเรียบร้อยแล้ว"))
        Dim sku As DataRow = New WebReference.Business_Layer().GetSOItemData_Loading(Login(), "LD00000003").Tables(0).Rows(0)
        ' Read back from the service: not serial-controlled from the No at 408, 10 per pallet from
        ' 407, and 1 loaded from 410.
        Assert.Equal({"0", "10", "1"}, {sku("IsControlAsset").ToString(), sku("Qty_Per_Pallet").ToString(), sku("Loading_Qty").ToString()})
    End Sub
End Class
