''' <summary>
''' Tests both login screens. The right password opens the matching menu, and its captions carry
''' pending counts read from the service before the login. A wrong password shows a message and
''' opens no menu. LP_frmMenu still applies group rights when a count query fails. Expected figures
''' are fetched directly before clicking, so captions are compared against exact values.
''' </summary>
Public Class LoginTests
    Inherits WmsTest

    <Fact>
    Public Sub LoginOpensMenuWithCounts()
        Dim c() As String = Counts()
        ' The release-list figure is the row count of GetSO_Loading with an empty filter rather
        ' than an entry of Counts.
        Dim waiting As Integer = New WebReference.Business_Layer().GetSO_Loading(WmsTest.Login(), "").Tables(0).Rows.Count
        Dim login As LP_frmLogin = Open(New LP_frmLogin)
        login.txtUserName.Text = "admin"
        login.txtPassword.Text = "1234"
        Drive(Sub() Click(login, "btnLogin"),
              [On](Of LP_frmMenu)(Sub(m)
                                      Assert.Equal("รอจัดเก็บสินค้า [" & c(0) & "]", m.btnPutaway.Text)
                                      Assert.Equal("ตรวจนับสินค้า[" & c(3) & "]", m.btnAdjust.Text)
                                      Assert.Equal("รอตรวจปล่อยรถ [" & waiting & "]", m.btnLoading.Text)
                                      Assert.True(m.btnSKU.Enabled)
                                      m.Close()
                                  End Sub))
    End Sub

    <Fact>
    Public Sub PlainLoginOpensFrmMenuWithCounts()
        Dim c() As String = Counts()
        Dim login As frmLogin = Open(New frmLogin)
        login.txtUserName.Text = "somchai"
        login.txtPassword.Text = "5678"
        Drive(Sub() Click(login, "btnLogin"),
              [On](Of frmMenu)(Sub(m)
                                   Assert.EndsWith("[" & c(6) & "]", m.btnTransferOrder.Text)
                                   Assert.EndsWith(" [" & c(1) & "]", m.btnPicking.Text)
                                   m.Close()
                               End Sub))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsMessageAndNoMenu()
        Dim login As LP_frmLogin = Open(New LP_frmLogin)
        login.txtUserName.Text = "admin"
        login.txtPassword.Text = "12345"
        ' Both screens refuse a wrong password with the same text, and neither opens a menu, since
        ' Drive fails on any extra screen.
        Drive(Sub() Click(login, "btnLogin"), Message("User Name หรือ รหัสผ่านไม่ถูกต้อง"))
        Dim plain As frmLogin = Open(New frmLogin)
        plain.txtUserName.Text = "admin"
        plain.txtPassword.Text = "5678"
        Drive(Sub() Click(plain, "btnLogin"), Message("User Name หรือ รหัสผ่านไม่ถูกต้อง"))
    End Sub

    ' A pending-count call that fails as LP_frmMenu opens leaves the group's rights applied all the same.
    <Fact>
    Public Sub MenuRightsHoldWhenPendingCountsFail()
        ' Disabling btnSKU in the rights table while dropping a table that the count query reads
        ' makes the counts fail, yet the rights still have to apply.
        PickingTests.Sql("UPDATE ms_MenuControl SET Enable = 0 WHERE menuItem_Name = 'btnSKU'")
        PickingTests.Sql("DROP TABLE tb_TransferOrder")
        Dim menu As LP_frmMenu = Nothing
        ' The menu shows while its Load runs, so it comes before the message.
        Drive(Sub() menu = Open(New LP_frmMenu With {.objBusiness_User = WmsTest.Login()}), [On](Of LP_frmMenu)(Sub(m) Assert.Equal("รับสินค้า", m.btnReceipt.Text)),
              Message("no such table"))
        ' The rights held despite the error: btnSKU is disabled from the table, and btnReceipt
        ' stays enabled.
        Assert.False(menu.btnSKU.Enabled)
        Assert.True(menu.btnReceipt.Enabled)
    End Sub
End Class
