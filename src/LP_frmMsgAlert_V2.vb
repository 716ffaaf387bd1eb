''' <summary>
''' Shows a message that may span several lines in a modal dialog. ShowMessage fills the text box,
''' calls Sound_Alert and blocks in ShowDialog until OK closes the form, while Load centres the form
''' on the primary screen.
''' </summary>
Public Class LP_frmMsgAlert_V2

    Public Declare Sub MessageBeep Lib "coredll.dll" (ByVal type As Integer)

    Public Sub New()
        MyBase.New()

        '@This call is required by the Windows Form Designer.
        InitializeComponent()

        '@Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub Sound_Alert()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ShowMessage(ByVal pstrMsg As String)
        Try
            ' Each pipe becomes a line break, so "Line A|Line B" shows as two lines. A Nothing
            ' message fails here, and the exception is rethrown to the caller.
            txtMSG.Text = pstrMsg.Replace("|", vbCrLf)
            Call Sound_Alert()
            ShowDialog()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LP_frmMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iLeft, iTop As Integer
        Try
            iLeft = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
            iTop = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
            Me.Location = New Point(iLeft, iTop)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
