' Picking (withdraw): frmMenu's "เบิกสินค้า" through frmPickingMain and LP_frmPickingItem_Non_SN, and
' LP_frmMenu's "รอเตรียมสินค้า" through LP_frmPickingItem_System_Test and its barcode mapping.
Public Class PickingTests
    Inherits WmsTest

    ' The stand-in's database, for what no screen sets (the picking config switch).
    Friend Shared Function Sql(ByVal text As String) As Object
        ' The port is read the same way as in WmsTest's constructor, so the file name matches the
        ' database the server was started with.
        Dim port As Integer = New Uri(IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfigWebService.txt"))(0).Trim()).Port
        ' The provider is loaded by name through reflection, so the tests need no compile-time
        ' reference to it; the second argument goes to its constructor.
        Using c As IDbConnection = Activator.CreateInstance(Type.GetType("Mono.Data.Sqlite.SqliteConnection, Mono.Data.Sqlite, Version=4.0.0.0, " &
                "Culture=neutral, PublicKeyToken=0738eb9f132ed756"), "Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), "wms-test-" & port & ".db"))
            c.Open()
            Dim cmd As IDbCommand = c.CreateCommand()
            cmd.CommandText = text
            ' ExecuteScalar returns the first column of the first row, or Nothing when a statement
            ' such as UPDATE or DROP returns no rows.
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Listed(ByVal m As frmPickingMain) As String()
        Return DirectCast(m.grdWithdraw.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Withdraw_No").ToString()).ToArray()
    End Function

    Private Shared Sub Choose(ByVal m As frmPickingMain, ByVal no As String)
        ' The grid's current row is the document that btnPick and btnSO open.
        m.grdWithdraw.CurrentRowIndex = Array.IndexOf(Listed(m), no)
    End Sub

    ''' <summary>
    ''' Joins one column of a grid's bound table with commas, in row order, for one-line
    ''' comparisons.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGrid, ByVal name As String) As String
        Return String.Join(",", DirectCast(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(name).ToString()))
    End Function

    <Fact>
    Public Sub MenuPicksDocumentLineByLine()
        ' Counts taken before and after the picking give the exact change to the picking figure,
        ' at index 1.
        Dim before() As String = Counts()
        Dim menu As frmMenu = Open(New frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnPicking"),
              [On](Of frmPickingMain)(
                Sub(m)
                    Choose(m, "WD-PK-001")
                    Drive(Sub() Click(m, "btnPick"),
                          [On](Of LP_frmPickingItem_Non_SN)(
                            Sub(p)
                                Drive(Sub() Enter(p.txtBarcode, "8850000000011"))
                                ' A recognised barcode fills the system location and the expected
                                ' quantity, which the location entry below must match.
                                Assert.Equal("A-01-01", p.txtSysLocation.Text)
                                Assert.Equal("2", p.txtExpect_Qty.Text)
                                Drive(Sub() Enter(p.txtLocation, "A-01-01"), Message("บันทึกข้อมูลการเบิกเรียบร้อย"))
                                p.Close()
                            End Sub))
                    Choose(m, "WD-PK-001")
                    Drive(Sub() Click(m, "btnSO"),
                          [On](Of LP_frmPickingItem_By_SO)(
                            Sub(s)
                                ' Both lines belong to SO-PK-001; the first shows done after the
                                ' save above, and the second is still waiting.
                                Assert.Equal("SO-PK-001,SO-PK-001", Column(s.grdPickAssetItem, "SalesOrder_No"))
                                Assert.Equal("OK.,รอเบิก", Column(s.grdPickAssetItem, "Withdrawitem_Status_Des"))
                                s.Close()
                            End Sub))
                    Drive(Sub() Click(m, "btnPick"),
                          [On](Of LP_frmPickingItem_Non_SN)(
                            Sub(p)
                                ' Scanning a line that is already picked is refused; the second
                                ' barcode is then accepted and its location finishes the document.
                                Drive(Sub() Enter(p.txtBarcode, "8850000000011"), Message("สินค้านี้ถูกเบิกไปแล้ว"))
                                Drive(Sub() Enter(p.txtBarcode, "8850000000035"))
                                Drive(Sub() Enter(p.txtLocation, "A-02-01"), Message("เบิกสินค้าเรียบร้อยแล้ว"))
                            End Sub))
                    ' A fully picked document leaves the list, and the menu's picking figure drops
                    ' by one.
                    Assert.DoesNotContain("WD-PK-001", Listed(m))
                    m.Close()
                End Sub))
        Assert.Equal(CInt(before(1)) - 1, CInt(Counts()(1)))
        Assert.EndsWith(" [" & Counts()(1) & "]", menu.btnPicking.Text)
        ' Picking 2 at A-01-01 leaves 6 of the 8 that WrongLocationQuantityOrBarcodeIsRefused
        ' finds when nothing is picked.
        Assert.Equal(6.0, Stock("A-01-01", "AB-1001"))
        Assert.Equal(25.0, Stock("A-02-01", "CD-2001"))
    End Sub

    ' With USE_MOBILE_PICKING_TEST 0 (the seed), LP_frmMenu's picking button opens frmPickingMain too.
    <Fact>
    Public Sub WrongLocationQuantityOrBarcodeIsRefused()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnPicking"),
              [On](Of frmPickingMain)(
                Sub(m)
                    Choose(m, "WD-PK-001")
                    Drive(Sub() Click(m, "btnPick"),
                          [On](Of LP_frmPickingItem_Non_SN)(
                            Sub(p)
                                ' An unknown barcode is refused before any location is asked for.
                                Drive(Sub() Enter(p.txtBarcode, "0000000000000"), Message("ไม่พบข้อมูลสินค้านี้"))
                                Drive(Sub() Enter(p.txtBarcode, "8850000000011"))
                                ' A location other than txtSysLocation is refused.
                                Drive(Sub() Enter(p.txtLocation, "A-01-02"), Message("ตำแหน่งไม่ตรงกับระบบ"))
                                p.txtQty.Text = "1"
                                ' A quantity of 1 against the expected 2 is refused even at the
                                ' right location.
                                Drive(Sub() Enter(p.txtLocation, "A-01-01"), Message("กรุณาระบุจำนวนที่เบิกให้เท่ากับ จำนวนที่คาดว่าจะเบิก"))
                                p.Close()
                            End Sub))
                    ' Every attempt was refused, so the document stays listed and the stock stays
                    ' at 8.
                    Assert.Contains("WD-PK-001", Listed(m))
                    m.Close()
                End Sub))
        Assert.Equal(8.0, Stock("A-01-01", "AB-1001"))
    End Sub

    <Fact>
    Public Sub TestScreenConfirmsDocumentForGoodsCheck()
        ' No screen sets this switch; with it on, LP_frmMenu's picking button opens
        ' LP_frmPickingItem_System_Test.
        Sql("UPDATE ms_Config SET Config_Value = '1' WHERE Config_Key = 'USE_MOBILE_PICKING_TEST'")
        Dim before() As String = Counts()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnPicking"),
              [On](Of LP_frmPickingItem_System_Test)(
                Sub(p)
                    ' Here frmPickingMain is a chooser: btnSelect hands the chosen document back
                    ' to the test screen, which fills txtWithdraw_No.
                    Drive(Sub() Click(p, "btnSO"), [On](Of frmPickingMain)(Sub(m)
                                                                             Choose(m, "WD-PK-002")
                                                                             Click(m, "btnSelect")
                                                                         End Sub))
                    Assert.Equal("WD-PK-002", p.txtWithdraw_No.Text)
                    Drive(Sub() Enter(p.txtBarcode, "8850000000028"))
                    Drive(Sub() Enter(p.txtLocation, "A-01-02"))
                    ' 5 is more than the line's order and is refused; 3 is then accepted.
                    Drive(Sub() Enter(p.txtTotal_Qty, "5"), Message("จำนวนที่เบิกมากกว่าจำนวนที่สั่งจริง"))
                    Drive(Sub() Enter(p.txtTotal_Qty, "3"))
                    ' Confirm stays disabled while the second line is still unpicked.
                    Assert.False(p.btnConfirm.Enabled)
                    Drive(Sub() Enter(p.txtBarcode, "8850000000042"))
                    Drive(Sub() Enter(p.txtLocation, "B-01-01"))
                    Drive(Sub() Enter(p.txtTotal_Qty, "4"))
                    ' The total is 3 + 4 = 7 across both lines.
                    Assert.Equal("รวม : 7", p.lblTotal.Text)
                    Drive(Sub() Click(p, "btnConfirm"), Question("คุณต้องการยืนยันการเบิกหรือไม่", True), Message("ยืนยันการเบิกเรียบร้อยแล้ว"))
                    p.Close()
                End Sub))
        Dim after() As String = Counts()
        ' Confirming moves the document from the picking figure (index 1) to the goods-check
        ' figure (index 4).
        Assert.Equal(CInt(before(1)) - 1, CInt(after(1)))
        Assert.Equal(CInt(before(4)) + 1, CInt(after(4)))
        Assert.Equal(7.0, Stock("A-01-02", "AB-1002"))
        Drive(Sub() Click(menu, "bttChecker"),
              [On](Of LP_frmHandOverItem)(Sub(h)
                                              ' The confirmed document is offered exactly once in
                                              ' the goods-check combo.
                                              Assert.Single(DirectCast(h.cboWithdraw.DataSource, DataTable).Select("Withdraw_No = 'WD-PK-002'"))
                                              h.Close()
                                          End Sub))
        ' The menu caption shows the new goods-check figure without being reopened.
        Assert.EndsWith("[" & after(4) & "]", menu.bttChecker.Text)
    End Sub

    <Fact>
    Public Sub MapBarSetsBarcodeThatPickingScanFinds()
        Sql("UPDATE ms_Config SET Config_Value = '1' WHERE Config_Key = 'USE_MOBILE_PICKING_TEST'")
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnPicking"),
              [On](Of LP_frmPickingItem_System_Test)(
                Sub(p)
                    ' The document is typed in directly instead of being chosen from
                    ' frmPickingMain.
                    Drive(Sub() Enter(p.txtWithdraw_No, "WD-PK-003"))
                    ' This barcode is not yet on any SKU of the document, so the scan is refused.
                    Drive(Sub() Enter(p.txtBarcode, "8859990000017"), Message("ไม่พบสินค้าในใบเบิกนี้"))
                    ' Button2 opens the mapping screen listing the document's only SKU, PK-4001;
                    ' btnChoose opens its edit screen, where entering the barcode maps it.
                    Drive(Sub() Click(p, "Button2"),
                          [On](Of LP_frmMapBarByPicking)(
                            Sub(mb)
                                Assert.Equal("PK-4001", Column(mb.grdSKU, "SKU_ID"))
                                Drive(Sub() Click(mb, "btnChoose"),
                                      [On](Of LP_frmSKU_Edit)(Sub(e)
                                                                  Drive(Sub() Enter(e.txtBarcode, "8859990000017"))
                                                                  e.Close()
                                                              End Sub))
                                mb.Close()
                            End Sub))
                    ' The same scan now resolves to PK-4001 without a message.
                    Drive(Sub() Enter(p.txtBarcode, "8859990000017"))
                    Assert.Equal("PK-4001", p.txtSKU_ID.Text)
                    p.Close()
                End Sub))
    End Sub
End Class
