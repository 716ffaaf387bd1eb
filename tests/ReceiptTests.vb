''' <summary>
''' Tests PO and non-PO receiving through the handheld forms. Each test checks how a save changes
''' the open PO quantities and the number of receipts waiting for putaway. Putaway reads that number
''' from the first value of Counts, and each test records it before acting, so the assertions stay
''' relative to whatever earlier tests left. Receive bundles the select, quantity edit, sum and save
''' steps of the receipt item form. It is called repeatedly on one search form, whose grid then
''' shows what is still open after each save.
''' </summary>
Public Class ReceiptTests
    Inherits WmsTest

    ''' <summary>
    ''' The menu test compares this value with the bracketed number on the putaway button, so the
    ''' two are expected to agree.
    ''' </summary>
    Private Shared Function Putaway() As Integer
        Return CInt(Counts()(0))
    End Function

    ''' <summary>
    ''' Grid contents are read from the bound DataTable, so the assertions see the data rather than
    ''' the drawn cells.
    ''' </summary>
    Private Shared Function Rows(ByVal grid As DataGrid) As DataTable
        Return DirectCast(grid.DataSource, DataTable)
    End Function

    ' Chooses the listed PO, sets the quantities received (Nothing keeps the open quantities) and saves.
    Private Shared Sub Receive(ByVal s As LP_frmSearchPO_NO, ByVal qty() As Double, ByVal total As String)
        ' The search form must already list the PO, because the button opens the item form for the
        ' listed row.
        Drive(Sub() Click(s, "btnSelectPO_NO"),
              [On](Of LP_frmReceiptItem_LP)(Sub(f)
                                                Assert.Equal("LP-77001", f.txtPO_No_LP.Text)
                                                Assert.Equal("บริษัท ซัพพลาย ไทย จำกัด", f.txtSupplier_Name.Text)
                                                ' With qty Nothing the upper bound is -1, so the
                                                ' loop does not run and the loaded quantities stay.
                                                ' Otherwise qty(i) overwrites row i, so qty must not
                                                ' be longer than the grid.
                                                For i As Integer = 0 To If(qty Is Nothing, -1, qty.Length - 1)
                                                    Rows(f.grdPO_Item).Rows(i)("OrderItem_Qty") = qty(i)
                                                Next
                                                ' The total is checked only after btnSum, since the
                                                ' rows were written to the table directly.
                                                Click(f, "btnSum")
                                                Assert.Equal("จน.รวม : " & total, f.lblTotal_Qty.Text)
                                                ' The save message is matched on the GR fragment,
                                                ' because the document number is not known in
                                                ' advance.
                                                Drive(Sub() Click(f, "btnSave"), Message("ตามเลขที่เอกสาร GR"))
                                            End Sub))
    End Sub

    <Fact>
    Public Sub PoReceivingRaisesReceivedQtyAndPutaway()
        Dim before As Integer = Putaway()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnReceipt"),
              [On](Of LP_frmSearchPO_NO)(Sub(s)
                                             ' The search type is chosen before the number, since
                                             ' entering the number runs the search.
                                             s.cboSearchTypePO.SelectedValue = "RC00000001"
                                             Enter(s.txtSearchPO_NO, "2601-0001")
                                             ' 13 is open at the start. Receiving 4 + 1 leaves 8,
                                             ' the second Receive takes those 8 as loaded, and the
                                             ' PO then leaves the list.
                                             Assert.Equal(13.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
                                             Receive(s, {4, 1}, "5")
                                             Assert.Equal(8.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
                                             Receive(s, Nothing, "8")
                                             Assert.Equal(0, Rows(s.grdSearchPO_NO).Rows.Count)
                                             s.Close()
                                         End Sub))
        ' Each of the two saves is expected to add one receipt waiting for putaway, hence before +
        ' 2.
        Assert.Equal("รอจัดเก็บสินค้า [" & (before + 2) & "]", menu.btnPutaway.Text)
    End Sub

    <Fact>
    Public Sub PoTotalAboveOpenQtyIsRefused()
        Dim before As Integer = Putaway()
        Dim s As LP_frmSearchPO_NO = Open(New LP_frmSearchPO_NO With {.objBusiness_User = Login()})
        ' 2601-0001's second line has 3 open: 4 is refused although the total, 13, fits the PO.
        For Each po In {New With {.Type = "RC00000001", .No = "2601-0001", .Qty = {9.0, 4.0}}, New With {.Type = "0010000000056", .No = "LP-77002", .Qty = {21.0}}}
            ' One search form is reused for both POs, so the type is set again before each number
            ' is entered.
            s.cboSearchTypePO.SelectedValue = po.Type
            Enter(s.txtSearchPO_NO, po.No)
            Drive(Sub() Click(s, "btnSelectPO_NO"),
                  [On](Of LP_frmReceiptItem_LP)(Sub(f)
                                                    For i As Integer = 0 To po.Qty.Length - 1
                                                        Rows(f.grdPO_Item).Rows(i)("OrderItem_Qty") = po.Qty(i)
                                                    Next
                                                    ' Each save is refused, and the item form is closed
                                                    ' explicitly afterwards.
                                                    Drive(Sub() Click(f, "btnSave"), Message("ไม่สามารถรับสินค้าเกิน PO ได้"))
                                                    f.Close()
                                                End Sub))
        Next
        ' The grid still shows the last search, LP-77002, whose open sum of 20 is unchanged after
        ' 21 was refused.
        Assert.Equal(20.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
        ' Refused saves must not add anything waiting for putaway.
        Assert.Equal(before, Putaway())
    End Sub

    <Fact>
    Public Sub DepositReceivingFromMenuListsLinesAndRaisesPutaway()
        Dim before As Integer = Putaway()
        ' This test starts from frmMenu, whose receive button leads to the mode chooser before the
        ' non-PO path.
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnReceive"),
              [On](Of LP_frmReceiptMode)(Sub(m)
                  Drive(Sub() Click(m, "btnNonPO"),
                        [On](Of LP_frmReceiptMain)(Sub(r)
                            ' On the non-PO path the main form comes up with its document type
                            ' already selected.
                            Assert.Equal("0010000000067", r.cboDoc_Type.SelectedValue)
                            r.txtRemark.Text = "ฝากชั่วคราว"
                            Drive(Sub() Click(r, "btnReceipt"),
                                  [On](Of LP_frmReceiptItem)(Sub(i)
                                      ' The GR order number exists by the time the item form is
                                      ' shown.
                                      Assert.StartsWith("GR", r.txtOrder_No.Text)
                                      ' Status and lot are set before scanning, so both scanned
                                      ' lines carry them, as the main form's grid shows later.
                                      i.cboItemStatus.SelectedValue = "0010000000002"
                                      i.txtPLot.Text = "LOT-D1"
                                      Enter(i.txtBarcode, "8850000000011")
                                      Enter(i.txtQty, "5")
                                      Enter(i.txtBarcode, "8850000000028")
                                      Enter(i.txtQty, "3")
                                      ' After two scans the total is 5 + 3 = 8, and the newer
                                      ' line, AB-1002, is at row 0.
                                      Assert.Equal("จน.รวม : 8", i.lblTotal_Qty.Text)
                                      Assert.Equal("AB-1002", Rows(i.grdReceipt_Item).Rows(0)("SKU_ID"))
                                      ' Confirming the delete removes the AB-1002 line, so the
                                      ' total drops from 8 to 5.
                                      Drive(Sub() Click(i, "btnDelete"), Question("ต้องการลบข้อมูลรายการนี้", True))
                                      Assert.Equal("จน.รวม : 5", i.lblTotal_Qty.Text)
                                      Drive(Sub() Click(i, "btnSave"), Message("ตามเลขที่เอกสาร " & r.txtOrder_No.Text))
                                  End Sub))
                            ' Back on the main form after the save, exactly the remaining line is
                            ' listed, with the status description and lot chosen before the scans.
                            Dim lines As DataTable = Rows(r.dgReceiptMain)
                            Assert.Equal(1, lines.Rows.Count)
                            Assert.Equal({"AB-1001", "สินค้าเสีย", "LOT-D1"}, {lines.Rows(0)("Sku_Id"), lines.Rows(0)("ItemStatus_Description"), lines.Rows(0)("PLot")})
                            Assert.Equal("จน. สินค้ารวม : 5", r.lblTotal.Text)
                            Click(r, "btnMenu")
                        End Sub))
                  m.Close()
              End Sub))
        ' One saved non-PO receipt adds one receipt waiting for putaway.
        Assert.Equal(before + 1, Putaway())
    End Sub

    <Fact>
    Public Sub DepositScanOfUnknownOrRepeatedBarcode()
        ' The main form is opened with its document type already set, skipping the menu and mode
        ' chooser.
        Dim r As LP_frmReceiptMain = Open(New LP_frmReceiptMain With {.objBusiness_User = Login(), .PO_Ref_DocumentType_Index = "0010000000067"})
        Drive(Sub() Click(r, "btnReceipt"),
              [On](Of LP_frmReceiptItem)(Sub(i)
                  ' An unknown barcode shows a message and then opens the SKU screen, which is
                  ' closed without mapping.
                  Drive(Sub() Enter(i.txtBarcode, "7770001"), Message("ไม่พบข้อมูล Barcode สินค้านี้"), [On](Of LP_frmSKU_Main)(Sub(f) f.Close()))
                  ' Mapping the code on the server makes the next scan of it resolve to CD-2001
                  ' without reopening the form.
                  Call New WebReference.Business_Layer().InsertBarcodeMapping(Login(), "0010000000003", "7770001")
                  Enter(i.txtBarcode, "7770001")
                  Assert.Equal("CD-2001", i.txtSKU_ID.Text)
                  Enter(i.txtQty, "2")
                  ' A second quantity without a new scan is refused with a prompt for the barcode.
                  Drive(Sub() Enter(i.txtQty, "2"), Message("กรุณาป้อน Barcode"))
                  ' This scan is refused as a repeat, and the total stays at the 2 received.
                  Drive(Sub() Enter(i.txtBarcode, "8850000000035"), Message("ไม่สามารถรับสินค้า ซ้ำกัน"))
                  Assert.Equal("จน.รวม : 2", i.lblTotal_Qty.Text)
                  i.Close()
              End Sub))
    End Sub
End Class
