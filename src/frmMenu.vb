' Main menu of the mobile warehouse client. Each menu button opens a child form modally, hands it
' the same session object held in _objBusiness_User, disposes it once it closes, and then calls
' Load_Pending_Job. Load_Pending_Job asks the web service for pending-job counts and shows them on
' the buttons. The counts are also loaded when the form opens and when Refresh is pressed. Closing
' the form for any reason sends an audit call through the shared Business_Layer field.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public Class frmMenu

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Used only for the audit call in Menu_Closing; Load_Pending_Job creates its own
    ''' Business_Layer instance.
    ''' </summary>
    Dim objBusiness_Layer As New WMS_Mobile_Ixlanor.WebReference.Business_Layer
    ''' <summary>
    ''' The caller sets this before showing the menu, so every child form and web-service call runs
    ''' under that session.
    ''' </summary>
    Public Property objBusiness_User() As WMS_Mobile_Ixlanor.WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WMS_Mobile_Ixlanor.WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts as a newly constructed Session, so the property returns an object even if no caller
    ''' assigns one.
    ''' </summary>
    Dim _objBusiness_User As New WMS_Mobile_Ixlanor.WebReference.Session()


#Region "Menu Function"
    ''' <summary>
    ''' Every menu handler follows the same pattern. ShowDialog blocks until the child form closes.
    ''' Dispose is called explicitly because a form shown with ShowDialog is not disposed when it
    ''' closes. The counts are then reloaded so they reflect any work done in the child form.
    ''' </summary>
    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceive.Click

        Try
            Dim objReceipt As New LP_frmReceiptMode
            objReceipt.objBusiness_User = _objBusiness_User
            objReceipt.ShowDialog()
            objReceipt.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnPicking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicking.Click
        Try
            Dim objPicking As New frmPickingMain
            objPicking.objBusiness_User = _objBusiness_User
            objPicking.ShowDialog()
            objPicking.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnLoading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoading.Click
        Try
            Dim objloading As New frmLoadingMain
            objloading.objBusiness_User = _objBusiness_User
            objloading.ShowDialog()
            objloading.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnLoadCrossDock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadCrossDock.Click
        Try
            Dim objCrossDock As New frmLoadingCrossDock
            objCrossDock.objBusiness_User = _objBusiness_User
            objCrossDock.ShowDialog()
            objCrossDock.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub


    ''' <summary>
    ''' Closing the form raises Menu_Closing, so logging out always passes through the audit call.
    ''' </summary>
    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click

        Me.Close()

    End Sub

    Private Sub btnRelocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelocate.Click
        Try
            Dim objRelocate As New frmRelocateItem
            objRelocate.objBusiness_User = _objBusiness_User
            objRelocate.ShowDialog()
            objRelocate.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnTransferOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferOrder.Click
        Try
            Dim objRelocate As New frmTransferOrderMain
            objRelocate.objBusiness_User = _objBusiness_User
            objRelocate.ShowDialog()
            objRelocate.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckStock.Click

        Try
            Dim objstock As New frmCheckStock
            objstock.objBusiness_User = _objBusiness_User
            objstock.ShowDialog()
            objstock.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

#End Region

#Region "Audit Event"
    ''' <summary>
    ''' Exceptions from Load_Pending_Job land here and only their message is shown. The menu still
    ''' opens with the buttons keeping their designer text.
    ''' </summary>
    Private Sub Menu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call Load_Pending_Job()
            Me.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' An audit failure is reported, but the close is not cancelled.
    ''' </summary>
    Private Sub Menu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            'Audit Logout Time
            objBusiness_Layer.Audit(_objBusiness_User, 2, "", "", "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "GetPendingJob"

    Private Sub btnAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        Try
            Dim objAdjust As New frmAdjustMain
            objAdjust.objBusiness_User = _objBusiness_User
            objAdjust.ShowDialog()
            objAdjust.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub
    ''' <summary>
    ''' Each button's Tag holds its base caption. Rebuilding Text from Tag on every call keeps
    ''' counts from piling up, for example "Picking [3]" rather than "Picking [2] [3]".
    ''' </summary>
    Private Sub Load_Pending_Job()
        Try
            Dim objBusiness As New WMS_Mobile_Ixlanor.WebReference.Business_Layer
            ' This six-element array is replaced by whatever GetPendingJob_Sharp returns, so its
            ' size has no effect.
            Dim Receive_No() As String = New String(5) {}

            Receive_No = objBusiness.GetPendingJob_Sharp(objBusiness_User)

            ' Only indices 1, 2, 3 and 6 are read. Index 6 requires the returned array to have at
            ' least seven elements, or an IndexOutOfRangeException is rethrown to the caller.
            btnPicking.Text = btnPicking.Tag.ToString() + " [" & Receive_No(1).ToString & "]"
            btnLoading.Text = btnLoading.Tag.ToString() + " [" & Receive_No(2).ToString & "]"
            btnAdjust.Text = btnAdjust.Tag.ToString() + "[" & Receive_No(3).ToString & "]"
            btnTransferOrder.Text = btnTransferOrder.Tag.ToString() + "[" & Receive_No(6).ToString & "]"
        Catch ex As Exception
            ' Errors are passed to the caller, which decides how to show them.
            Throw ex
        End Try
    End Sub
#End Region

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' The wait cursor is reset in the Catch block before the message box, so the dialog
            ' does not appear under a busy cursor. The Finally block resets it again on the
            ' success path.
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Call Load_Pending_Job()
            Me.Refresh()
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub


End Class
