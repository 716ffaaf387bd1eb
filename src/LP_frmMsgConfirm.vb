''' <summary>
''' Holds a confirmation message for a caller that displays the form itself. SetMessage only fills
''' the label and does not show the form, while Load centres it on the primary screen.
''' </summary>
Public Class LP_frmMsgConfirm

    Public Sub New()
        MyBase.New()

        '
        'InitializeComponent
        '
        InitializeComponent()

        '@Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub SetMessage(ByVal pMsg As String)
        Try
            lblMsg.Text = pMsg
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
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
