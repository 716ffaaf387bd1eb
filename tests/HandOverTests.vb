' Goods check (hand-over) after picking: LP_frmMenu's "รอตรวจสอบสินค้า" through LP_frmHandOverItem.
Public Class HandOverTests
    Inherits WmsTest

    ''' <summary>
    ''' Reads withdraw numbers from the combo's bound DataTable (column Withdraw_No), so the tests
    ''' can see which documents are still listed as waiting.
    ''' </summary>
    Private Shared Function Waiting(ByVal h As LP_frmHandOverItem) As String()
        Return DirectCast(h.cboWithdraw.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Withdraw_No").ToString()).ToArray()
    End Function

    <Fact>
    Public Sub MenuChecksDocumentUntilConfirmed()
        ' Index 4 of this snapshot is compared after confirmation, to show that exactly one
        ' document left the count.
        Dim before() As String = Counts()
        Dim menu As LP_frmMenu = Open(New LP_frmMenu With {.objBusiness_User = Login()})
        Drive(Sub() Click(menu, "bttChecker"),
              [On](Of LP_frmHandOverItem)(
                Sub(h)
                    ' Setting SelectedIndex runs the form's own selection handling, which fills
                    ' txtWithdraw_No and the remaining total.
                    h.cboWithdraw.SelectedIndex = Array.IndexOf(Waiting(h), "WD-PK-004")
                    Assert.Equal("WD-PK-004", h.txtWithdraw_No.Text)
                    Assert.Equal("คงเหลือ : 4", h.lblTotal.Text)
                    Drive(Sub() Click(h, "btnSO"),
                          [On](Of LP_frmHandOverItem_By_SO)(Sub(s)
                                                                ' The by-SO view must list two rows of SO-PK-002 for
                                                                ' this document; closing it hands control back.
                                                                Assert.Equal(2, DirectCast(s.grdPickAssetItem.DataSource, DataTable).Select("SalesOrder_No = 'SO-PK-002'").Length)
                                                                s.Close()
                                                            End Sub))
                    Drive(Sub() Enter(h.txtBarcode, "8850000000011"))
                    Assert.Equal("คงเหลือ : 3", h.lblTotal.Text)
                    ' This scan finishes the check, so the document drops out of the combo's list.
                    Drive(Sub() Enter(h.txtBarcode, "8850000000042"), Message("ตรวจสอบสินค้าเรียบร้อยแล้ว"))
                    Assert.DoesNotContain("WD-PK-004", Waiting(h))
                    h.Close()
                End Sub))
        Assert.Equal(CInt(before(4)) - 1, CInt(Counts()(4)))
        ' The menu button's caption ends with the current count in brackets.
        Assert.EndsWith("[" & Counts()(4) & "]", menu.bttChecker.Text)
    End Sub

    <Fact>
    Public Sub DocumentNotWaitingOrBarcodeNotOnItIsRefused()
        Dim h As LP_frmHandOverItem = Open(New LP_frmHandOverItem With {.objBusiness_User = Login()})
        Drive(Sub() Enter(h.txtWithdraw_No, "WD-PK-001"), Message("ใบเบิกนี้ไม่อยู่ในสถานะรอตรวจสอบสินค้า"))
        Drive(Sub() Enter(h.txtWithdraw_No, "WD-PK-004"))
        ' A barcode not on the loaded document is refused and leaves the remaining total and the
        ' waiting list unchanged.
        Drive(Sub() Enter(h.txtBarcode, "8850000000028"), Message("ไม่พบสินค้านี้ในใบเบิก"))
        Assert.Equal("คงเหลือ : 4", h.lblTotal.Text)
        Assert.Contains("WD-PK-004", Waiting(h))
    End Sub
End Class
