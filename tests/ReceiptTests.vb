Public Class ReceiptTests
    Inherits WmsTest

    Private Shared Function Putaway() As Integer
        Return CInt(New WebReference.Business_Layer().GetPendingJob_Sharp(Login())(0))
    End Function

    Private Shared Function Rows(ByVal grid As DataGrid) As DataTable
        Return DirectCast(grid.DataSource, DataTable)
    End Function

    ' Chooses the listed PO, sets the quantities received (Nothing keeps the open quantities) and saves.
    Private Shared Sub Receive(ByVal s As LP_frmSearchPO_NO, ByVal qty() As Double, ByVal total As String)
        Drive(Sub() Click(s, "btnSelectPO_NO"),
              [On](Of LP_frmReceiptItem_LP)(Sub(f)
                                                Assert.Equal("LP-77001", f.txtPO_No_LP.Text)
                                                Assert.Equal("บริษัท ซัพพลาย ไทย จำกัด", f.txtSupplier_Name.Text)
                                                For i As Integer = 0 To If(qty Is Nothing, -1, qty.Length - 1)
                                                    Rows(f.grdPO_Item).Rows(i)("OrderItem_Qty") = qty(i)
                                                Next
                                                Click(f, "btnSum")
                                                Assert.Equal("จน.รวม : " & total, f.lblTotal_Qty.Text)
                                                Drive(Sub() Click(f, "btnSave"), Message("ตามเลขที่เอกสาร GR"))
                                            End Sub))
    End Sub

    <Fact>
    Public Sub PoReceivingRaisesReceivedQtyAndPutaway()
        Dim before As Integer = Putaway()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "btnReceipt"),
              [On](Of LP_frmSearchPO_NO)(Sub(s)
                                             s.cboSearchTypePO.SelectedValue = "RC00000001"
                                             Enter(s.txtSearchPO_NO, "2601-0001")
                                             Assert.Equal(13.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
                                             Receive(s, {4, 1}, "5")
                                             Assert.Equal(8.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
                                             Receive(s, Nothing, "8")
                                             Assert.Equal(0, Rows(s.grdSearchPO_NO).Rows.Count)
                                             s.Close()
                                         End Sub))
        Assert.Equal("รอจัดเก็บสินค้า [" & (before + 2) & "]", menu.btnPutaway.Text)
    End Sub

    <Fact>
    Public Sub PoTotalAboveOpenQtyIsRefused()
        Dim before As Integer = Putaway()
        Dim s As LP_frmSearchPO_NO = Open(New LP_frmSearchPO_NO With {.objBusiness_User = Login()})
        s.cboSearchTypePO.SelectedValue = "0010000000056"
        Enter(s.txtSearchPO_NO, "LP-77002")
        Drive(Sub() Click(s, "btnSelectPO_NO"),
              [On](Of LP_frmReceiptItem_LP)(Sub(f)
                                                Rows(f.grdPO_Item).Rows(0)("OrderItem_Qty") = 21
                                                Drive(Sub() Click(f, "btnSave"), Message("ไม่สามารถรับสินค้าเกิน PO ได้"))
                                                f.Close()
                                            End Sub))
        Assert.Equal(20.0, Rows(s.grdSearchPO_NO).Rows(0)("Sum_Qty"))
        Assert.Equal(before, Putaway())
    End Sub
End Class
