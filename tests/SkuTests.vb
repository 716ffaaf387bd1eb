''' <summary>
''' Covers the SKU search and edit screens and the location mapping screen. Edits to pallet
''' quantity, dimensions, weight and barcode mappings are saved through LP_frmSKU_Edit, then checked
''' by searching again on LP_frmSKU_Main. SkuOfBarcode turns a barcode search into a comma-joined
''' list of SKU IDs, so a code mapped to two SKUs shows both. One test sets a flag in ms_SKU through
''' PickingTests.Sql and reads it back after saving from the mapping screen.
''' </summary>
Public Class SkuTests
    Inherits WmsTest

    ''' <summary>
    ''' Each call opens a new menu form for the logged-in user.
    ''' </summary>
    Private Shared Function Menu() As LP_frmMenu
        Return Open(New LP_frmMenu With {.objBusiness_User = Login()})
    End Function

    Private Shared Function Rows(ByVal g As DataGrid) As DataTable
        Return DirectCast(g.DataSource, DataTable)
    End Function

    ' The SKU that a barcode scanned in LP_frmSKU_Main finds ("" when none).
    Private Shared Function SkuOfBarcode(ByVal f As LP_frmSKU_Main, ByVal barcode As String, ByVal ParamArray handlers() As Action(Of Form)) As String
        Drive(Sub() Enter(f.txtBarcode, barcode), handlers)
        ' Joins the Sku_Id of every grid row with commas, in grid order; an empty grid gives the
        ' empty string.
        Return String.Join(",", Rows(f.grdSKU).Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id")))
    End Function

    <Fact>
    Public Sub EditedSkuShowsInNextSearch()
        Dim m As LP_frmMenu = Menu()
        Drive(Sub() Click(m, "btnSKU"),
              [On](Of LP_frmSKU_Main)(
                  Sub(f)
                      ' A partial ID is enough for EF-3001 to come first in the grid.
                      Enter(f.txtSKU_ID, "EF-30")
                      Assert.Equal("EF-3001", Rows(f.grdSKU).Rows(0)("Sku_Id"))
                      Drive(Sub() Click(f, "btnChoose"),
                            [On](Of LP_frmSKU_Edit)(
                                Sub(e)
                                    Assert.Equal("ไมโครเวฟ", e.txtSKU_Name.Text)
                                    Assert.Equal("30", e.txtQtyPerPallet.Text)
                                    ' The pallet quantity goes from 30 to 24, and the dimensions
                                    ' and weight are replaced.
                                    e.txtQtyPerPallet.Text = "24"
                                    e.txtUnit_Width.Text = "50"
                                    e.txtUnit_Length.Text = "40"
                                    e.txtUnit_Height.Text = "20"
                                    e.txtUnitWeight_Index.Text = "52.6"
                                    Drive(Sub() Click(e, "btnSave"), Message("แก้ไขข้อมูลรายละเอียดสินค้าเรียบร้อย"))
                                    ' The edit form hides after a successful save.
                                    Assert.False(e.Visible)
                                End Sub))
                      Enter(f.txtSKU_ID, "EF-3001")
                      Dim r As DataRow = Rows(f.grdSKU).Rows(0)
                      ' Columns 4 to 9 of the searched row are checked. They are the pallet
                      ' quantity, weight and the three dimensions as entered, then 0.04, which
                      ' equals 50 × 40 × 20 = 40,000 divided by 1,000,000.
                      Assert.Equal("24 52.6 50 40 20 0.04", String.Join(" ", r.ItemArray.Skip(4).Take(6)))
                      f.Close()
                  End Sub))
    End Sub

    <Fact>
    Public Sub BarcodeTabListsAddsAndDeletes()
        Dim m As LP_frmMenu = Menu()
        Drive(Sub() Click(m, "btnSKU"),
              [On](Of LP_frmSKU_Main)(
                  Sub(f)
                      ' SK00000002 finds AB-1001, which is then opened for editing.
                      Assert.Equal("AB-1001", SkuOfBarcode(f, "SK00000002"))
                      Drive(Sub() Click(f, "btnChoose"),
                            [On](Of LP_frmSKU_Edit)(
                                Sub(e)
                                    ' The second tab shows the barcode list, and AB-1001 starts
                                    ' with two entries.
                                    e.TabControl1.SelectedTab = e.TabPage2
                                    Assert.Equal("2", e.lbl_count.Text)
                                    ' Another SKU's barcode: the screen asks, and No leaves the list as it is.
                                    Drive(Sub() Enter(e.txtBarcode, "8850000000028"), Question("Barcode นี้ซ้ำกับ AB-1001", False))
                                    ' A code unknown to any SKU is appended after the two existing
                                    ' ones without a question.
                                    Enter(e.txtBarcode, "8859999999990")
                                    Assert.Equal({"SK00000001", "SK00000002", "8859999999990"}, Rows(e.grdBarcodeMapping).Rows.Cast(Of DataRow).Select(Function(r) r("Barcode")))
                                    ' Deleting row 0, SK00000001, after Yes takes the count from 3
                                    ' back to 2.
                                    e.grdBarcodeMapping.CurrentRowIndex = 0
                                    Drive(Sub() Click(e, "btnDel"), Question("ท่านต้องการลบรายการนี้", True), Message("ลบข้อมูลเรียบร้อย"))
                                    Assert.Equal("2", e.lbl_count.Text)
                                    e.Close()
                                End Sub))
                      ' The new code finds AB-1001, the declined one finds only AB-1002, and the
                      ' deleted one finds nothing.
                      Assert.Equal("AB-1001", SkuOfBarcode(f, "8859999999990"))
                      Assert.Equal("AB-1002", SkuOfBarcode(f, "8850000000028"))
                      Assert.Equal("", SkuOfBarcode(f, "SK00000001", Message("ไม่พบข้อมูลสินค้านี้")))
                      f.Close()
                  End Sub))
    End Sub

    <Fact>
    Public Sub BarcodeMappedAtLocationIsFoundByScan()
        ' The flag is written straight to the database before any screen loads EF-3001.
        PickingTests.Sql("UPDATE ms_SKU SET IsControlPack = 1 WHERE Sku_Id = 'EF-3001'")
        Dim m As LP_frmMenu = Menu()
        Drive(Sub() Click(m, "Button1"),
              [On](Of LP_frmMapping_Barcode_LP)(
                  Sub(f)
                      Enter(f.txtLocation, "SK-01-01")
                      ' SK-01-01 lists CD-2002 with reserve 0, then EF-3001 with 4, so row 1 is
                      ' EF-3001.
                      Assert.Equal("CD-2002 0 EF-3001 4", String.Join(" ", Rows(f.grdSKU_In_Location).Rows.Cast(Of DataRow).Select(Function(r) r("Sku_Id") & " " & r("ReserveQty"))))
                      f.grdSKU_In_Location.CurrentRowIndex = 1
                      Drive(Sub() Click(f, "btnEdit_SKU"),
                            [On](Of LP_frmSKU_Edit)(
                                Sub(e)
                                    Assert.Equal("EF-3001", e.txtSKU_ID.Text)
                                    ' The first code is new and added directly. The second,
                                    ' already mapped, is added after Yes, and two additions bring
                                    ' the count to 3.
                                    Enter(e.txtBarcode, "8851234500001")
                                    ' AB-1001's mapped barcode: the screen asks, and Yes maps it here too.
                                    Drive(Sub() Enter(e.txtBarcode, "SK00000001"), Question("Barcode นี้ซ้ำกับ", True))
                                    Assert.Equal("3", e.lbl_count.Text)
                                    Drive(Sub() Click(e, "btnSave"), Message("แก้ไขข้อมูลรายละเอียดสินค้าเรียบร้อย"))
                                End Sub))
                      f.Close()
                  End Sub))
        Drive(Sub() Click(m, "btnSKU"),
              [On](Of LP_frmSKU_Main)(
                  Sub(f)
                      ' After the save the new code finds EF-3001, and the shared code finds both
                      ' SKUs.
                      Assert.Equal("EF-3001", SkuOfBarcode(f, "8851234500001"))
                      Assert.Equal("AB-1001,EF-3001", SkuOfBarcode(f, "SK00000001"))
                      f.Close()
                  End Sub))
        ' Saved from the mapping screen, the SKU keeps its pack setting.
        Assert.True(CBool(PickingTests.Sql("SELECT IsControlPack FROM ms_SKU WHERE Sku_Id = 'EF-3001'")))
    End Sub

    <Fact>
    Public Sub RefusalsShowTheScreensMessages()
        Dim m As LP_frmMenu = Menu()
        Drive(Sub() Click(m, "Button1"),
              [On](Of LP_frmMapping_Barcode_LP)(
                  Sub(f)
                      ' RCV-01 holds nothing to map, so the screen says so.
                      Drive(Sub() Enter(f.txtLocation, "RCV-01"), Message("ไม่พบข้อมูลในระบบ"))
                      f.Close()
                  End Sub))
        Drive(Sub() Click(m, "btnSKU"),
              [On](Of LP_frmSKU_Main)(
                  Sub(f)
                      ' An unknown ID shows the not-found message.
                      Drive(Sub() Enter(f.txtSKU_ID, "ZZ-9"), Message("ไม่พบข้อมูลสินค้านี้"))
                      Enter(f.txtSKU_ID, "AB-1002")
                      Drive(Sub() Click(f, "btnChoose"),
                            [On](Of LP_frmSKU_Edit)(
                                Sub(e)
                                    ' A non-numeric pallet quantity is refused on save, and the
                                    ' edit form stays visible.
                                    e.txtQtyPerPallet.Text = "x"
                                    Drive(Sub() Click(e, "btnSave"), Message("กรุณาป้อนจำนวนสินค้าต่อ Pallet เป็นตัวเลข"))
                                    Assert.True(e.Visible)
                                    e.Close()
                                End Sub))
                      Enter(f.txtSKU_ID, "AB-1002")
                      ' Searching again shows the stored 12, so the refused edit was not saved.
                      Assert.Equal(12.0, Rows(f.grdSKU).Rows(0)("Qty_Per_Pallet"))
                      f.Close()
                  End Sub))
    End Sub
End Class
