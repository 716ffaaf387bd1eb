Public Class StockCheckTests
    Inherits WmsTest

    Private Const Tag As String = "1|0|0|SO-PA-01|L2603|R1|R2|0010000000005|PK01|30|30|360|01/01/2026|01/01/2027|PA-TAG-0001"

    ' The rows as the grid shows them: the texts of its first three columns.
    Private Shared Function Rows(ByVal g As DataGrid) As String()
        Return Enumerable.Range(0, CType(g.DataSource, DataTable).Rows.Count).Select(Function(r) String.Join(" ", g(r, 0), g(r, 1), g(r, 2))).ToArray()
    End Function

    ' Pallet tag, the tag's SKU and a location, from the menu.
    <Fact>
    Public Sub CheckStockFromMenu()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnstock"),
              [On](Of frmCheckStock)(
                Sub(f)
                    Enter(f.txtBarcode, Tag)
                    Assert.Equal({"B-01-02 GOOD 30"}, Rows(f.grdSku_Data))
                    Assert.Equal("30", f.txtQty.Text)
                    Enter(f.txtSKU_ID, Tag)
                    Assert.Equal("EF-3001", f.txtSKU_ID.Text)
                    Assert.Equal({"A-01-02 GOOD 20", "B-01-02 GOOD 30", "B-02-01 DAMAGE 12", "SK-01-01 GOOD 10"}, Rows(f.grdSku_Data))
                    f.TabControl1.SelectedIndex = 1
                    Enter(f.txtLocation, "B-01-01")
                    Application.DoEvents()
                    Assert.Equal({"CD-2001 5 0", "CD-2002 50 0"}, Rows(f.grdSKU_In_Location))
                    f.TabControl1.SelectedIndex = 0
                    Application.DoEvents()
                    Assert.Equal({"A-01-02 GOOD 20", "B-01-02 GOOD 30", "B-02-01 DAMAGE 12", "SK-01-01 GOOD 10"}, Rows(f.grdSku_Data))
                    f.Close()
                End Sub))
    End Sub

    ' A location without stock says so; a tag that is no pallet tag is refused; a pallet without stock says so and lists nothing, also after a pallet with stock.
    <Fact>
    Public Sub NotFound()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnCheckStock"),
              [On](Of frmCheckStock)(
                Sub(f)
                    Drive(Sub() Enter(f.txtLocation, "RCV-01"), Message("ไม่พบข้อมูล"))
                    Drive(Sub() Enter(f.txtBarcode, "8850000000059"), Message("บาร์โค้ดสินค้าไม่ถูกต้อง"))
                    Enter(f.txtBarcode, Tag)
                    Drive(Sub() Enter(f.txtBarcode, Tag.Replace("PA-TAG-0001", "PA-TAG-9999")), Message("ไม่พบข้อมูล"))
                    Assert.Empty(Rows(f.grdSku_Data))
                    Assert.Equal("0.00", f.txtQty.Text)
                    f.Close()
                End Sub))
    End Sub
End Class
