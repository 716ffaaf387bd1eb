' Stock count (menu "ตรวจนับสินค้า"): frmAdjustMain and frmAdjustDetail with the seed documents
' ADJ-2601-001 (A-01-01 AB-1001, A-01-02 AB-1002, B-01-01 CD-2001 and CD-2002, RCV-01 empty) and ADJ-2601-002.
Public Class AdjustTests
    Inherits WmsTest

    ' The grid's rows as "location sku state", in order.
    Private Shared Function Rows(ByVal grid As DataGrid) As String
        ' Each row becomes its Location_Alias, then its Sku_Id when the table has that column and
        ' the value is not empty, then STATE. frmAdjustMain's grid gives "A-01-01 ยังไม่นับ",
        ' frmAdjustDetail's gives "A-01-01 AB-1001 ยังไม่นับ", and a detail row with no SKU, such
        ' as the empty RCV-01, gives "RCV-01 นับแล้ว".
        Return String.Join("; ", CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Location_Alias") &
            If(r.Table.Columns.Contains("Sku_Id") AndAlso r("Sku_Id") <> "", " " & r("Sku_Id"), "") & " " & r("STATE")))
    End Function

    ' Location, optional barcode and quantity, saved with Enter.
    Private Shared Sub Count(ByVal d As frmAdjustDetail, ByVal location As String, ByVal barcode As String, ByVal qty As String)
        ' The barcode is entered only when one is given. Count(d, "B-01-01", "", "0") therefore
        ' counts the location by quantity alone; in the first test that marks both B-01-01 lines,
        ' CD-2001 and CD-2002, and leaves their stock at 0.
        Drive(Sub()
                  Enter(d.txtLocation, location)
                  If barcode <> "" Then Enter(d.txtBarcode, barcode)
                  Enter(d.txtAdjust_Qty, qty)
              End Sub, Message("บันทึกข้อมูลเรียบร้อย"))
    End Sub

    ' The counting screen of the first document, opened from frmMenu's "ตรวจนับสินค้า" and frmAdjustMain.
    Private Shared Sub OnDetail(ByVal act As Action(Of frmAdjustDetail))
        ' Each call logs in afresh and then closes the detail screen and the main screen, so a
        ' test supplies only its steps on frmAdjustDetail and leaves no form open.
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnAdjust"), [On](Of frmAdjustMain)(
            Sub(m)
                Drive(Sub() Click(m, "btnSerail"), [On](Of frmAdjustDetail)(Sub(d)
                                                                                act(d)
                                                                                d.Close()
                                                                            End Sub))
                m.Close()
            End Sub))
    End Sub

    <Fact>
    Public Sub CountsDocumentAndConfirmMakesCountsTheStock()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        ' The number in brackets is the count of open documents; it reads 0 at the end of this
        ' test.
        Assert.Equal("ตรวจนับสินค้า[2]", menu.btnAdjust.Text)
        Drive(Sub() Click(menu, "btnAdjust"), [On](Of frmAdjustMain)(
            Sub(m)
                Assert.Equal("ADJ-2601-001", m.cboAdjust_No.Text)
                Assert.Equal("ตรวจนับประจำเดือน", m.txtDocumentType.Text)
                Assert.Equal("A-01-01 ยังไม่นับ; A-01-02 ยังไม่นับ; B-01-01 ยังไม่นับ; RCV-01 ยังไม่นับ", Rows(m.dgAdjust_Detail))
                Drive(Sub() Click(m, "btnEdit"), Message("มีรายการที่ยังไม่ได้ตรวจนับไม่สามารถยืนยันรายการได้"))
                Drive(Sub() Click(m, "btnSerail"), [On](Of frmAdjustDetail)(
                    Sub(d)
                        Enter(d.txtLocation, "A-01-01")
                        ' A combined barcode of model and serial is cut down to its model, so the
                        ' barcode box itself ends up holding AB-1001.
                        Enter(d.txtBarcode, "AB1001S0000123")
                        Assert.Equal({"AB-1001", "AB-1001", "ตู้เย็น 2 ประตู", "GOOD", "ชิ้น"}, {d.txtBarcode.Text, d.txtModel.Text, d.txtSku_Name.Text, d.txtItemStatus.Text, d.txtAdjust_Unit.Text})
                        Drive(Sub() Enter(d.txtAdjust_Qty, "7"), Message("บันทึกข้อมูลเรียบร้อย"))
                        Count(d, "A-01-02", "8850000000028", "12")
                        Count(d, "B-01-01", "", "0")
                        Count(d, "RCV-01", "", "0")
                        ' The detail grid has one row per SKU of a location, so B-01-01 shows two
                        ' rows, while the main grid checked next has one row per location.
                        Assert.Equal("A-01-01 AB-1001 นับแล้ว; A-01-02 AB-1002 นับแล้ว; B-01-01 CD-2001 นับแล้ว; B-01-01 CD-2002 นับแล้ว; RCV-01 นับแล้ว", Rows(d.dgAdjust_Detail))
                        d.Close()
                    End Sub))
                Assert.Equal("A-01-01 นับแล้ว; A-01-02 นับแล้ว; B-01-01 นับแล้ว; RCV-01 นับแล้ว", Rows(m.dgAdjust_Detail))
                Drive(Sub() Click(m, "btnEdit"), Message("ยืนยันเรียบร้อยแล้ว"))
                ' Confirming removes the document from the list, which moves on to the other open
                ' one, ADJ-2601-002.
                Assert.Equal("ADJ-2601-002", m.cboAdjust_No.Text)
                Assert.Equal(1, CType(m.cboAdjust_No.DataSource, DataTable).Rows.Count)
                Drive(Sub() Click(m, "btnSerail"), [On](Of frmAdjustDetail)(Sub(d)
                                                                                Count(d, "A-02-01", "8850000000035", "30")
                                                                                d.Close()
                                                                            End Sub))
                Drive(Sub() Click(m, "btnEdit"), Message("ยืนยันเรียบร้อยแล้ว"))
                ' No open document is left: the list and the grid are emptied.
                Assert.Equal({"", "", "0"}, {m.cboAdjust_No.Text, m.txtDocumentType.Text, CStr(m.cboAdjust_No.Items.Count)})
                Assert.Null(m.dgAdjust_Detail.DataSource)
                m.Close()
            End Sub))
        Assert.Equal("ตรวจนับสินค้า[0]", menu.btnAdjust.Text)
        ' Confirming writes the counts into stock: 7 and 12 where they were counted, and 0 for
        ' both B-01-01 SKUs counted with an empty barcode.
        Assert.Equal({7.0, 12, 0, 0}, {Stock("A-01-01", "AB-1001"), Stock("A-01-02", "AB-1002"), Stock("B-01-01", "CD-2001"), Stock("B-01-01", "CD-2002")})
    End Sub

    <Fact>
    Public Sub SharedBarcodeCountsTheSkuChosenInThePicker()
        OnDetail(Sub(d)
                     Enter(d.txtLocation, "B-01-01")
                     ' This barcode names two SKUs at B-01-01, so a picker opens instead of the
                     ' model being filled in. Its rows are in Sku_Id order, and row 1 is CD-2002.
                     Drive(Sub() Enter(d.txtBarcode, "8850000009998"), [On](Of LP_frmPickingItem_Select)(
                         Sub(p)
                             Assert.Equal({"CD-2001", "CD-2002"}, CType(p.grdWithdrawGroup.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id").ToString))
                             p.grdWithdrawGroup.CurrentRowIndex = 1
                             Click(p, "btnConfirm")
                         End Sub))
                     Assert.Equal("CD-2002", d.txtModel.Text)
                     Drive(Sub() Enter(d.txtAdjust_Qty, "45"), Message("บันทึกข้อมูลเรียบร้อย"))
                     Assert.Contains("B-01-01 CD-2001 ยังไม่นับ; B-01-01 CD-2002 นับแล้ว;", Rows(d.dgAdjust_Detail))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AddsSkuNotOnDocumentAndMarksLineNotFound()
        OnDetail(Sub(d)
                     ' A model added and then left for a barcode already on the count counts that line.
                     Enter(d.txtLocation, "A-01-01")
                     Drive(Sub() Enter(d.txtBarcode, "8850000000059"), Question("ต้องการเพิ่ม Model : 8850000000059", True))
                     Enter(d.txtBarcode, "8850000000011")
                     Drive(Sub() Enter(d.txtAdjust_Qty, "7"), Message("บันทึกข้อมูลเรียบร้อย"))
                     ' Adding the same SKU at two locations gives it a new counted line at each,
                     ' A-01-01 and RCV-01, as the grid check below shows.
                     For Each loc As String In {"A-01-01", "RCV-01"}
                         Enter(d.txtLocation, loc)
                         Drive(Sub() Enter(d.txtBarcode, "8850000000059"), Question("ต้องการเพิ่ม Model : 8850000000059", True))
                         Assert.Equal({"EF-3001", "ไมโครเวฟ", "ชิ้น"}, {d.txtModel.Text, d.txtSku_Name.Text, d.txtAdjust_Unit.Text})
                         Drive(Sub() Enter(d.txtAdjust_Qty, "3"), Message("บันทึกข้อมูลเรียบร้อย"))
                     Next
                     ' The grid is on TabPage2; the tab is selected and pending events are run
                     ' before a row is chosen.
                     d.TabControl1.SelectedTab = d.TabPage2
                     Application.DoEvents()
                     ' Row 2 is A-01-02 AB-1002, after A-01-01's AB-1001 and the added EF-3001.
                     ' That line is marked ไม่พบสินค้า, and the B-01-01 lines stay uncounted.
                     d.dgAdjust_Detail.CurrentRowIndex = 2
                     Drive(Sub() Click(d, "btnNoList"), Message("ยืนยันไม่พบรายการ"))
                     Assert.Equal("A-01-01 AB-1001 นับแล้ว; A-01-01 EF-3001 นับแล้ว; A-01-02 AB-1002 ไม่พบสินค้า; " &
                                  "B-01-01 CD-2001 ยังไม่นับ; B-01-01 CD-2002 ยังไม่นับ; RCV-01 EF-3001 นับแล้ว", Rows(d.dgAdjust_Detail))
                 End Sub)
    End Sub

    <Fact>
    Public Sub RefusesUnknownLocationBarcodeAndStockOnEmptyCount()
        OnDetail(Sub(d)
                     ' An unknown location is refused and cleared from the box, so the next
                     ' location starts from empty.
                     Drive(Sub() Enter(d.txtLocation, "B-02-01"), Message("ไม่มีตำแหน่ง : B-02-01"))
                     Assert.Equal("", d.txtLocation.Text)
                     Enter(d.txtLocation, "A-01-01")
                     Drive(Sub() Enter(d.txtBarcode, "0000000000000"), Message("ไม่พบบาร์โค้ดในระบบ"))
                     ' With no barcode accepted, a quantity other than 0 is refused, and A-01-01's
                     ' line stays uncounted.
                     Drive(Sub() Enter(d.txtAdjust_Qty, "5"), Message("เป็น 0 ถ้าตำแหน่งไม่มีสินค้า"))
                     Assert.Contains("A-01-01 AB-1001 ยังไม่นับ", Rows(d.dgAdjust_Detail))
                 End Sub)
    End Sub
End Class
