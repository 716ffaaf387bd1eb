' Offers a menu for starting goods receipt, either through a purchase order search or directly
' without one, plus an exit. Each button opens a child form modally, passes it this form's
' session, and disposes it after it closes; any exception is shown in a message box rather than
' passed up.
Imports WMS_Mobile_Ixlanor.ModFunction
Public Class LP_frmReceiptMode
    Enum Mode
        Online
        Offline
    End Enum
    Private _AppMode As Mode

    Private objBusiness_Layer As New WebReference.Business_Layer
    Private _objBusiness_User As New WebReference.Session

    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property AppMode() As Mode
        Get
            Return _AppMode
        End Get

        Set(ByVal Value As Mode)
            _AppMode = Value
        End Set
    End Property

    Private OnceTime As Integer = 1

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub btnPO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPO.Click
        Try


            Dim frm As New LP_frmSearchPO_NO
            ' The same session object is handed over, so the search form runs under this form's
            ' user session.
            frm.objBusiness_User = _objBusiness_User
            frm.ShowDialog()
            ' ShowDialog does not dispose the form when it closes, so it is released here once
            ' control returns.
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "WMS Mobile")
            Exit Sub
        End Try
    End Sub

    Private Sub btnNonPO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNonPO.Click
        Try
            Dim frm As New LP_frmReceiptMain
            frm.objBusiness_User = _objBusiness_User
            ' The document type index must be assigned before ShowDialog, because that call blocks
            ' until the dialog closes.
            frm.PO_Ref_DocumentType_Index = "0010000000067"
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "WMS Mobile")
            Exit Sub
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


End Class
