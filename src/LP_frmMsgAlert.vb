''' <summary>
''' Displays a single message in a modal dialog. ShowMessage writes the text into the label, calls
''' Sound_Alert, then blocks in ShowDialog until the OK button closes the form, while the Load
''' handler centres the form on the primary screen before it appears.
''' </summary>
Public Class LP_frmMsgAlert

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
            lblMsg.Text = pstrMsg
            Call Sound_Alert()
            ShowDialog()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LP_frmMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iLeft, iTop As Integer
        Try
            ' Halving gives a Double that is rounded into the Integer, so a 240-pixel-wide screen
            ' and a 200-pixel form give a left edge of 20.
            iLeft = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2
            iTop = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
            Me.Location = New Point(iLeft, iTop)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
