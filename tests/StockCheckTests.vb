Public Class StockCheckTests
    Inherits WmsTest

    Private Const Tag As String = "1|0|0|SO-PA-01|L2603|R1|R2|0010000000005|PK01|30|30|360|01/01/2026|01/01/2027|PA-TAG-0001"

    Private Shared Function Rows(ByVal g As DataGrid) As String()
        Return CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("Location_Alias"), r("SKU_ID"), r("Qty_Bal"))).ToArray()
    End Function

    ' Pallet tag, the tag's SKU and a location, from the menu.
    <Fact>
    Public Sub CheckStockFromMenu()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnstock"),
              [On](Of frmCheckStock)(
                Sub(f)
                    Enter(f.txtBarcode, Tag)
                    Assert.Equal({"B-01-02 EF-3001 30"}, Rows(f.grdSku_Data))
                    Assert.Equal("30", f.txtQty.Text)
                    Enter(f.txtSKU_ID, Tag)
                    Assert.Equal("EF-3001", f.txtSKU_ID.Text)
                    Assert.Equal({"A-01-02 EF-3001 20", "B-01-02 EF-3001 30", "B-02-01 EF-3001 12", "SK-01-01 EF-3001 10"}, Rows(f.grdSku_Data))
                    Enter(f.txtLocation, "A-02-01")
                    Assert.Equal({"A-02-01 CD-2001 30"}, Rows(f.grdSKU_In_Location))
                    f.Close()
                End Sub))
        Dim plain As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(plain, "btnCheckStock"), [On](Of frmCheckStock)(Sub(f) f.Close()))
    End Sub

    ' A location without stock says so; a tag that is no pallet tag is refused; a pallet without stock lists nothing.
    <Fact>
    Public Sub NotFound()
        Dim f As frmCheckStock = Open(New frmCheckStock With {.objBusiness_User = Login()})
        Drive(Sub() Enter(f.txtLocation, "RCV-01"), Message("ไม่พบข้อมูล"))
        Drive(Sub() Enter(f.txtBarcode, "8850000000059"), Message("บาร์โค้ดสินค้าไม่ถูกต้อง"))
        Drive(Sub() Enter(f.txtBarcode, Tag.Replace("PA-TAG-0001", "PA-TAG-9999")))
        Assert.Null(f.grdSku_Data.DataSource)
        Assert.Equal("0.00", f.txtQty.Text)
    End Sub
End Class
