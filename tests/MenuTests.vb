Public Class MenuTests
    Inherits WmsTest

    ' Each button of both menus opens its screen (closed again at once, whatever it shows first).
    <Theory>
    <InlineData("btnReceive", "LP_frmReceiptMode"), InlineData("btnPicking", "frmPickingMain"), InlineData("btnLoading", "frmLoadingMain"),
     InlineData("btnLoadCrossDock", "frmLoadingCrossDock"), InlineData("btnRelocate", "frmRelocateItem"),
     InlineData("btnTransferOrder", "frmTransferOrderMain"), InlineData("btnCheckStock", "frmCheckStock"), InlineData("btnAdjust", "frmAdjustMain")>
    Public Sub FrmMenuButtonOpensItsScreen(ByVal button As String, ByVal screen As String)
        Opens(Open(New frmMenu With {.objBusiness_User = Login()}), button, screen)
    End Sub

    <Theory>
    <InlineData("btnPutaway", "LP_frmPutawayMain"), InlineData("btnRelocate", "frmRelocateItem"), InlineData("btnstock", "frmCheckStock"),
     InlineData("btnPicking", "frmPickingMain"), InlineData("btnReceipt", "LP_frmSearchPO_NO"), InlineData("btnLoading", "LP_frmSORelease"),
     InlineData("btnSKU", "LP_frmSKU_Main"), InlineData("btnAdjust", "frmAdjustMain"), InlineData("bttChecker", "LP_frmHandOverItem"),
     InlineData("Button1", "LP_frmMapping_Barcode_LP")>
    Public Sub LPMenuButtonOpensItsScreen(ByVal button As String, ByVal screen As String)
        Opens(Open(New LP_frmMenu With {.objBusiness_User = Login()}), button, screen)
    End Sub

    Private Shared Sub Opens(ByVal menu As Form, ByVal button As String, ByVal screen As String)
        Drive(Sub() Click(menu, button), Sub(f)
                                             Assert.Equal(screen, f.GetType().Name)
                                             f.Close()
                                         End Sub)
    End Sub
End Class
