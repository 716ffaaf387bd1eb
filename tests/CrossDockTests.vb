''' <summary>
''' Checks cross-dock loading on frmLoadingCrossDock. An order such as XD-LD0001 lists its lines,
''' and a vehicle licence fills in the employee. Each scanned carton tag from LoadingTests.Tag fills
''' a quantity that can be lowered before the issue is accepted. Confirming closes the order, and a
''' carton of another order, or one already issued, is refused without changing the issued
''' quantities.
''' </summary>
Public Class CrossDockTests
    Inherits WmsTest

    Private Shared Function Issued(ByVal x As frmLoadingCrossDock) As String()
        ' Each line reads "Sku_Id issued/ordered", for example "AB-1002 5/12" once 5 of 12 are
        ' issued.
        Return DirectCast(x.grdLoadingItem.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0} {1}/{2}", r("Sku_Id"), r("Qty_Withdraw"), r("Qty"))).ToArray()
    End Function

    <Fact>
    Public Sub CartonIsIssuedOntoVehicleAndOrderClosed()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnLoadCrossDock"),
              [On](Of frmLoadingCrossDock)(
                  Sub(x)
                      x.cboSO_No.Text = "XD-LD0001"
                      Enter(x.cboSO_No)
                      Assert.Equal({"AB-1002 0/12", "CD-2002 0/20"}, Issued(x))
                      Enter(x.txtVehicle_License_No, "70LD02")
                      Assert.Equal("วิชัย รักงาน", x.txtEmployee_name.Text)
                      Enter(x.txtBarcode, LoadingTests.Tag("XD-LD0001", "", "0010000000002", 6, "LD-X0001"))
                      Assert.Equal("6", x.txtTotal_Qty.Text)
                      ' The tag's quantity of 6 is lowered to 5 before it is issued, and the grid
                      ' then shows 5.
                      x.txtTotal_Qty.Text = "5"
                      Drive(Sub() EnterDown(x.txtTotal_Qty), Question("ต้องการจ่ายสินค้านี้หรือไม่?", True))
                      Assert.Equal({"AB-1002 5/12", "CD-2002 0/20"}, Issued(x))
                      Drive(Sub() Click(x, "btnConfirm"), Message("ยืนยันข้อมูลเรียบร้อย"))
                      Drive(Sub() Enter(x.cboSO_No), Message("ไม่พบข้อมูล : XD-LD0001"))
                      x.Close()
                  End Sub))
    End Sub

    <Fact>
    Public Sub CartonOfAnotherOrderOrAlreadyIssuedIsRefused()
        Dim x As frmLoadingCrossDock = Open(New frmLoadingCrossDock With {.objBusiness_User = Login()})
        Dim carton As String = LoadingTests.Tag("XD-LD0001", "", "0010000000004", 10, "LD-X0003")
        x.cboSO_No.Text = "XD-LD0001"
        Enter(x.cboSO_No)
        Enter(x.txtVehicle_License_No, "70LD02")
        Enter(x.txtBarcode, carton)
        Drive(Sub() EnterDown(x.txtTotal_Qty), Question("ต้องการจ่ายสินค้านี้หรือไม่?", True))
        Drive(Sub() Enter(x.txtBarcode, LoadingTests.Tag("SO-LD0002", "", "0010000000002", 5, "LD-X0009")), Message("บาร์โค้ดสินค้าไม่ถูกต้อง"))
        Drive(Sub() Enter(x.txtBarcode, carton), Message("บาร์โค้ดสินค้านี้รับไปแล้ว"))
        ' Only the first carton counts; both refused scans left the grid as it was.
        Assert.Equal({"AB-1002 0/12", "CD-2002 10/20"}, Issued(x))
    End Sub
End Class
