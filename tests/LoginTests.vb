Public Class LoginTests
    Inherits WmsTest

    <Fact>
    Public Sub LoginOpensMenuWithCounts()
        Dim c() As String = Counts()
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
        Drive(Sub() Click(login, "btnLogin"), Message("User Name หรือ รหัสผ่านไม่ถูกต้อง"))
        Dim plain As frmLogin = Open(New frmLogin)
        plain.txtUserName.Text = "admin"
        plain.txtPassword.Text = "5678"
        Drive(Sub() Click(plain, "btnLogin"), Message("User Name หรือ รหัสผ่านไม่ถูกต้อง"))
    End Sub
End Class
