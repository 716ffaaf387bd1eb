''' <summary>
''' Asks the user to re-enter a location alias and compares it with an expected value. The caller
''' sets Confirm_Location before showing the form and reads Result after it closes. Result becomes
''' True only when AccessKey accepts a key press and the typed text matches, and it stays False when
''' the No button closes the form.
''' </summary>
Public Class LP_frmMsgConfirm_Location

    Public Sub New()
        MyBase.New()

        '
        'InitializeComponent
        '
        InitializeComponent()

        '@Add any initialization after the InitializeComponent() call
    End Sub

    Private _Confirm_Location As String = ""
    Private _Result As Boolean = False

    ReadOnly Property Result() As Boolean
        Get
            Return _Result
        End Get
    End Property

    Public Property Confirm_Location() As String
        Get
            Return _Confirm_Location
        End Get
        Set(ByVal Value As String)
            _Confirm_Location = Value
        End Set
    End Property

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

    Private Sub txtLocation_Alias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation_Alias.KeyPress
        Try
            If AccessKey(e) = True Then
                ' The comparison ignores case and surrounding spaces, so an expected "a-01"
                ' matches a typed " A-01 ".
                If Confirm_Location.ToUpper.Trim = Me.txtLocation_Alias.Text.ToUpper.Trim Then
                    _Result = True
                    Me.Close()
                Else
                    _Result = False
                    ' On a mismatch, a modal alert blocks until it is dismissed. The box is then
                    ' cleared and refocused so the user can retry without closing this form.
                    Dim lfrmAlert As New LP_frmMsgAlert
                    lfrmAlert.ShowMessage("ตำแหน่งยืนยันไม่ตรงกับที่ระบุไว้ กรุณาป้อนตำแหน่งใหม่อีกครั้ง")
                    Me.txtLocation_Alias.Text = ""
                    Me.txtLocation_Alias.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub bntNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntNo.Click
        _Result = False
        Me.Close()
    End Sub
End Class
