''' <summary>
''' Drives the move screen and the transfer order screen, then checks the stock they leave. Scan and
''' MoveTo are the two halves of a move. Scan fills the old location and then the pallet tag, and
''' MoveTo sets the quantity and enters the new location. Each passes the dialogs it expects to
''' Drive. Tag is the seeded pallet, so a move changes the quantities that later scans of the same
''' tag read within the test.
''' </summary>
Public Class RelocateTests
    Inherits WmsTest

    ' The seeded pallet of 20 EF-3001 (lot L2603, SO-RL01) in A-01-02.
    Const Tag As String = "1|1|0|SO-RL01|L2603|R1|R2|0010000000005|0010000000005|20|20|240|01/03/2026|01/03/2028|RL00000001"

    ' Scans a location as the old one and a tag, as the user does on frmRelocateItem.
    Private Shared Sub Scan(ByVal f As frmRelocateItem, ByVal location As String, ByVal tagText As String, ByVal ParamArray handlers() As Action(Of Form))
        ' The old location goes first because the tag is looked up at that location; the same tag
        ' at A-01-01 is refused.
        Enter(f.txtOldLocation, location)
        Drive(Sub() Enter(f.txtBarcode, tagText), handlers)
    End Sub

    ' Moves qty to the new location by scanning it.
    Private Shared Sub MoveTo(ByVal f As frmRelocateItem, ByVal qty As String, ByVal location As String, ByVal ParamArray handlers() As Action(Of Form))
        ' The quantity is written directly and is checked only when the new location is entered,
        ' which is how -5 and 25 reach the refusals.
        f.txtNewQty.Text = qty
        Drive(Sub() Enter(f.txtNewLocation, location), handlers)
    End Sub

    <Fact>
    Public Sub MovePalletFromMenuLowersOldAndRaisesNewLocation()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnRelocate"),
              [On](Of frmRelocateItem)(Sub(f)
                                           ' Scanning at A-01-02 fills the SKU, lot, status and
                                           ' quantity fields from the seeded pallet.
                                           Scan(f, "A-01-02", Tag)
                                           Assert.Equal({"EF-3001", "ไมโครเวฟ", "L2603", "สินค้าดี", "20"},
                                                        {f.txtSku_ID.Text, f.txtSKU_Name.Text, f.txtPLot.Text, f.cboOldItemStatus.Text, f.txtOldQty.Text})
                                           ' Asking for a location reports RCV-01 as empty, and
                                           ' the move below uses it.
                                           Drive(Sub() Click(f, "btnFindLocation"), Message("ตำแหน่ง : RCV-01 ยังว่างอยู่"))
                                           ' Moving 5 of the 20 needs a Yes to the confirmation
                                           ' before the save message appears.
                                           MoveTo(f, "5", "RCV-01", Question("ยืนยันการโอน/ย้ายสินค้า", True), Message("บันทึกข้อมูลการโอนย้ายสินค้าเรียบร้อย"))
                                           ' After the move, 20 - 5 = 15 is left at A-01-02, and
                                           ' the same tag at RCV-01 shows the 5 moved, with the
                                           ' same status.
                                           Scan(f, "A-01-02", Tag)
                                           Assert.Equal("15", f.txtOldQty.Text)
                                           Scan(f, "RCV-01", Tag)
                                           Assert.Equal({"สินค้าดี", "5"}, {f.cboOldItemStatus.Text, f.txtOldQty.Text})
                                           f.Close()
                                       End Sub))
    End Sub

    <Fact>
    Public Sub RefusesWrongTagQuantityAndLocations()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnRelocate"),
              [On](Of frmRelocateItem)(
                Sub(f)
                    ' An unknown old location is refused as soon as it is entered.
                    Drive(Sub() Enter(f.txtOldLocation, "Z-99"), Message("ไม่พบตำแหน่ง : Z-99"))
                    Scan(f, "A-01-01", Tag, Message("ไม่พบสินค้าในตำแหน่งนี้"))
                    ' Changing only the SO field of the tag makes it mismatch the stock at
                    ' A-01-02.
                    Scan(f, "A-01-02", Tag.Replace("SO-RL01", "SO-XX"), Message("SO ไม่ตรงกับ Barcode"))
                    Scan(f, "A-01-02", Tag)
                    ' -5 is not above zero, and 25 is more than the 20 on the pallet.
                    MoveTo(f, "-5", "A-02-02", Message("จำนวนสินค้าต้องมากกว่า 0"))
                    MoveTo(f, "25", "A-02-02", Message("จำนวนสินค้าที่จะย้ายต้องน้อยกว่าจำนวนสินค้าที่มีอยู่"))
                    MoveTo(f, "5", "Z-99", Message("ไม่พบตำแหน่ง : Z-99"))
                    ' All 20 to B-02-01 is refused for weight, with the location named in the
                    ' message.
                    MoveTo(f, "20", "B-02-01", Message("B-02-01: น้ำหนักเกิน"))
                    MoveTo(f, "5", "B-01-01", Message("ตำแหน่งนี้ไม่สามารถจัดเก็บได้"))
                    f.txtNewLocation.Text = "B-01-01"
                    ' Saving repeats the location check, so the text set without Enter is refused
                    ' the same way.
                    Drive(Sub() Click(f, "btnSave"), Message("ตำแหน่งนี้ไม่สามารถจัดเก็บได้"))
                    ' After every refusal the pallet still shows all 20 at A-01-02.
                    Scan(f, "A-01-02", Tag)
                    Assert.Equal("20", f.txtOldQty.Text)
                    f.Close()
                End Sub))
    End Sub

    <Fact>
    Public Sub TransferOrderLinesMovedThenOrderConfirmed()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        ' Two transfer orders are open before the test.
        Assert.EndsWith("[2]", menu.btnTransferOrder.Text)
        Drive(Sub() Click(menu, "btnTransferOrder"),
              [On](Of frmTransferOrderMain)(Sub(f)
                                                Assert.Equal("TO-RL-0001", f.cboTransfer.Text)
                                                Dim lines As DataTable = f.grdTransferItem.DataSource
                                                ' The first line of TO-RL-0001 moves 3 AB-1001 from
                                                ' A-01-01 to A-02-02.
                                                Assert.Equal({"AB-1001", "3", "A-01-01", "A-02-02"}, {"Sku_Id", "Qty", "Location_Alias", "New_Location_Alias"}.Select(Function(c) lines.Rows(0)(c).ToString()))
                                                ' Confirming before the lines are moved is refused,
                                                ' even after the Yes.
                                                Drive(Sub() Click(f, "btnConfirm"), Question("TO-RL-0001", True), Message("มีรายการที่ยังไม่ได้ย้าย"))
                                                ' Each of the two lines is selected in turn and
                                                ' moved by entering A-02-02.
                                                For row As Integer = 0 To 1
                                                    f.grdTransferItem.CurrentRowIndex = row
                                                    Drive(Sub() Enter(f.txtLocation, "A-02-02"), Message("บันทึกข้อมูลการย้ายเรียบร้อยแล้ว"))
                                                Next
                                                ' Entering again on the last row, already moved, is
                                                ' refused.
                                                Drive(Sub() Enter(f.txtLocation, "A-02-02"), Message("รายการนี้ย้ายแล้ว"))
                                                ' With both lines moved the confirm succeeds, and
                                                ' the combo then holds TO-RL-0002 as its only entry.
                                                Drive(Sub() Click(f, "btnConfirm"), Question("TO-RL-0001", True), Message("ยืนยันเรียบร้อยแล้ว"))
                                                Assert.Equal("TO-RL-0002", f.cboTransfer.Text)
                                                Assert.Equal(1, DirectCast(f.cboTransfer.DataSource, DataTable).Rows.Count)
                                                f.Close()
                                            End Sub))
        Assert.EndsWith("[1]", menu.btnTransferOrder.Text)
        ' The stock checks cover both lines' SKUs at their old and new locations.
        Assert.Equal({5.0, 3.0, 20.0, 10.0}, {Stock("A-01-01", "AB-1001"), Stock("A-02-02", "AB-1001"), Stock("A-02-01", "CD-2001"), Stock("A-02-02", "CD-2001")})
    End Sub
End Class
