' เริ่มโปรแกรม: "LP" เปิด LP_frmLogin (ไป LP_frmMenu) นอกนั้นเปิด frmLogin (ไป frmMenu)
Module StartUp
    Public Sub Main(ByVal args() As String)
        Application.Run(If(args.Length > 0 AndAlso args(0) = "LP", CType(New LP_frmLogin, Form), New frmLogin))
    End Sub
End Module
