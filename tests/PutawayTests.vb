''' <summary>
''' Drives the putaway screens against seeded data, from the menu's order list through the item scan
''' to the location confirmation. The first test follows one receipt until the menu count falls from
''' two to one, then reads A-01-01 through the stock check form. The second test opens the item form
''' for RC-PA-0002 directly. It uses a second Business_Layer client to change server state while the
''' form is in use.
''' </summary>
Public Class PutawayTests
    Inherits WmsTest

    ''' <summary>
    ''' Gets the order numbers bound to the main form's grid, in grid order, so the list can be
    ''' compared before and after a putaway.
    ''' </summary>
    Private Shared Function Orders(ByVal m As LP_frmPutawayMain) As String()
        Return CType(Ctl(Of DataGrid)(m, "grdOrder").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Order_No").ToString).ToArray()
    End Function

    ' The receipt's last line goes to the suggested location: the stock stands there, the receipt leaves the list and the count.
    <Fact>
    Public Sub PutawayFromMenuStoresStockAndEndsReceipt()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Assert.Equal("รอจัดเก็บสินค้า [2]", menu.btnPutaway.Text)
        Drive(Sub() Click(menu, "btnPutaway"),
              [On](Of LP_frmPutawayMain)(
                Sub(m)
                    Assert.Equal({"RC-PA-0001", "RC-PA-0002"}, Orders(m))
                    Drive(Sub() Click(m, "btnSelect"),
                          [On](Of LP_frmPutawayItem)(
                            Sub(p)
                                ' The scan fills the SKU, the remaining label, the default
                                ' quantity and the suggested location.
                                Enter(p.txtBarcode, "8850000000011")
                                Assert.Equal("AB-1001", p.txtSKU_ID.Text)
                                Assert.Equal("10/20", p.lblPutaway_Remain.Text)
                                Assert.Equal("10", p.txtTotal_Qty.Text)
                                Assert.Equal("A-01-01", p.txtSugguest_Location.Text)
                                ' The confirmation form asks for the location again, and the
                                ' lowercase entry is accepted.
                                Drive(Sub() Enter(p.txtLocation_Alias, "A-01-01"),
                                      [On](Of LP_frmMsgConfirm_Location)(Sub(c) Enter(c.txtLocation_Alias, "a-01-01")),
                                      Message("บันทึกข้อมูลเรียบร้อยแล้ว"))
                                ' The item form hides once the receipt's last line is stored,
                                ' which returns control to the main form.
                                Assert.False(p.Visible)
                            End Sub))
                    Assert.Equal({"RC-PA-0002"}, Orders(m))
                    m.Close()
                End Sub))
        Assert.Equal("รอจัดเก็บสินค้า [1]", menu.btnPutaway.Text)
        Dim stock As frmCheckStock = Open(New frmCheckStock With {.objBusiness_User = Login()})
        Enter(stock.txtLocation, "A-01-01")
        Dim rows = CType(stock.grdSKU_In_Location.DataSource, DataTable).Rows.Cast(Of DataRow)
        ' Sorting the balances makes the check independent of grid order; the 10 matches the
        ' quantity just stored.
        Assert.Equal({8.0, 10.0}, rows.Where(Function(r) r("SKU_ID") = "AB-1001").Select(Function(r) CDbl(r("Qty_Bal"))).OrderBy(Function(q) q))
    End Sub

    ' A barcode of two SKUs asks which one; too much for the status chosen, or a location that doesn't exist, is refused (by the
    ' server when another handheld puts that status away while the location is confirmed); an unknown barcode offers mapping.
    <Fact>
    Public Sub ChooserAndRefusals()
        Dim p As LP_frmPutawayItem = Open(New LP_frmPutawayItem With {.objBusiness_User = Login(), .Order_Index = "PA00000002", .Order_No = "RC-PA-0002"})
        Drive(Sub() Enter(p.txtBarcode, "8859999000001"),
              [On](Of LP_frmPutawayItem_Select)(
                Sub(s)
                    Dim g As DataGrid = Ctl(Of DataGrid)(s, "grdPutaway")
                    ' The barcode gives two candidates, and choosing row 1 yields EF-3001.
                    Assert.Equal(2, CType(g.DataSource, DataTable).Rows.Count)
                    g.CurrentRowIndex = 1
                    Click(s, "btnSelect")
                End Sub))
        Assert.Equal("EF-3001", p.txtSKU_ID.Text)
        Assert.Equal("0/30", p.lblPutaway_Remain.Text)
        ' 31 is one above the 30 remaining, so the entry is refused.
        Drive(Sub() Enter(p.txtTotal_Qty, "31"), Message("ไม่สามารถป้อนจำนวนจัดเก็บมากกว่ายอดค้างจัดเก็บได้ (30)"))
        ' The text is set directly, so the refused entry's check does not run again.
        p.txtTotal_Qty.Text = "5"
        Drive(Sub() Enter(p.txtLocation_Alias, "Z-99-99"), Message("ไม่พบตำแหน่งจัดเก็บนี้ในฐานข้อมูล"))
        Enter(p.txtBarcode, "8850000000035")
        p.cboItemStatus.SelectedValue = "0010000000001"
        Dim other As New WebReference.Business_Layer()
        ' A separate client stores a putaway for the same order before the location is entered.
        other.SavePutaway_LP(Login(), "PA00000002", "0010000000003", "0010000000002", "", "", "0010000000005", "B-01-01", 9)
        Drive(Sub() Enter(p.txtLocation_Alias, p.txtSugguest_Location.Text),
              [On](Of LP_frmMsgConfirm_Location)(
                Sub(c)
                    ' This save uses the status index the form has selected, so the form's own
                    ' save finds less remaining than it showed.
                    other.SavePutaway_LP(Login(), "PA00000002", "0010000000003", "0010000000001", "", "", "0010000000005", "B-01-01", 2)
                    Enter(c.txtLocation_Alias, p.txtSugguest_Location.Text)
                End Sub), Message("จำนวนเกินยอดค้างจัดเก็บ"))
        ' Answering No declines the mapping and leaves the SKU field empty.
        Drive(Sub() Enter(p.txtBarcode, "0000000000000"), Question("ไม่พบ Barcode นี้ในฐานข้อมูล", False))
        Assert.Equal("", p.txtSKU_ID.Text)
    End Sub
End Class
