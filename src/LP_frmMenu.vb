''' <summary>
''' Acts as the main menu: each button opens a task screen as a modal dialog, hands it the current
''' session, and refreshes the pending-job counts on the button captions after the dialog closes. On
''' load it fetches those counts, then asks the business layer which menu items the session may use.
''' When that list has rows, every role button is switched off and only the listed ones are switched
''' back on. On closing, an audit call is sent only in Online mode. The session and the form-level
''' service proxy are shared by all handlers, while count refreshes use their own proxy.
''' </summary>
Public Class LP_frmMenu
    Inherits System.Windows.Forms.Form
#Region "Declare"
    ''' <summary>
    ''' Offline takes the value 1 implicitly. Only Menu_Closing reads the mode, and only Online
    ''' triggers a service call.
    ''' </summary>
    Public Enum Mode
        Online = 0
        Offline
    End Enum
    ''' <summary>
    ''' An enum field starts at 0, so the form behaves as Online unless the caller sets AppMode
    ''' before closing.
    ''' </summary>
    Private _AppMode As Mode


    ''' <summary>
    ''' Used for the picking config, the rights list and the audit call. Load_Pending_Job declares
    ''' its own local proxy instead.
    ''' </summary>
    Dim objBusiness_Layer As New WebReference.Business_Layer
    ''' <summary>
    ''' Starts as an empty Session unless the caller replaces it through objBusiness_User. The same
    ''' value is passed to every child form and every service call.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Private OnceTime As Integer = 1
#End Region
#Region "Standard Property"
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
#End Region
#Region "Sub & Function"
    ''' <summary>
    ''' Handles btnPutaway despite its name. The same open, dispose and refresh pattern is repeated
    ''' by the other task buttons. Any error, including one rethrown by the count refresh, is shown
    ''' in full through ToString.
    ''' </summary>
    Private Sub btnPutin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutaway.Click
        Try
            Dim newfrmLP_PA As New LP_frmPutawayMain
            newfrmLP_PA.objBusiness_User = _objBusiness_User
            ' ShowDialog blocks until the child closes, so the refresh below runs after the
            ' child's work and shows the updated counts.
            newfrmLP_PA.ShowDialog()
            newfrmLP_PA.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnRelocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelocate.Click
        Try
            Dim newfrmRelocate As New frmRelocateItem
            newfrmRelocate.objBusiness_User = _objBusiness_User
            newfrmRelocate.ShowDialog()
            newfrmRelocate.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try


    End Sub

    Private Sub btnstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstock.Click
        Try
            Dim newfrmCheckStock As New frmCheckStock
            newfrmCheckStock.objBusiness_User = _objBusiness_User
            newfrmCheckStock.ShowDialog()
            newfrmCheckStock.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnPicking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicking.Click
        Try
            Dim UsePicking As New Integer
            ' A result of 0 opens the standard picking form. Any other value, for example 1, opens
            ' the test picking form instead.
            UsePicking = objBusiness_Layer.GetConfigPickingTest(_objBusiness_User, "USE_MOBILE_PICKING_TEST")
            If UsePicking = 0 Then
                Dim newfrmPicking As New frmPickingMain
                newfrmPicking.objBusiness_User = _objBusiness_User
                newfrmPicking.ShowDialog()
                newfrmPicking.Dispose()
            Else
                Dim newfrmPicking_System_Test As New LP_frmPickingItem_System_Test
                newfrmPicking_System_Test.objBusiness_User = _objBusiness_User
                newfrmPicking_System_Test.ShowDialog()
                newfrmPicking_System_Test.Dispose()
            End If

            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try


    End Sub

    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click

        ' Closing the form raises Closing, so the Online audit call also runs on logout.
        Me.Close()

    End Sub
    ''' <summary>
    ''' Pending counts load before rights. If that call throws, its message is shown and the rights
    ''' still load.
    ''' </summary>
    Private Sub Menu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Load_Pending_Job()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Unlike the count call, this is not wrapped here. An exception it rethrows leaves the
        ' Load handler.
        LoadBtnControl()
        Me.Focus()
    End Sub

    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceipt.Click
        Try
            Dim newfrmReceipt As New LP_frmSearchPO_NO
            newfrmReceipt.objBusiness_User = _objBusiness_User
            newfrmReceipt.ShowDialog()
            newfrmReceipt.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnLoading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoading.Click
        Try
            Dim newfrmLoading As New LP_frmSORelease
            newfrmLoading.objBusiness_User = _objBusiness_User
            newfrmLoading.ShowDialog()
            newfrmLoading.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try


    End Sub

    Private Sub Menu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The Offline case is empty, so nothing is sent when there is no connection to the
        ' service.
        Select Case AppMode
            Case Mode.Offline
            Case Mode.Online
                ' Runs on every close of this form while the mode is Online, whatever caused the
                ' close.
                objBusiness_Layer.Audit(_objBusiness_User, 2, "", "", "")
        End Select
    End Sub

    Private Sub btnSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSKU.Click
        Try
            Dim newfrmSKU As New LP_frmSKU_Main
            newfrmSKU.objBusiness_User = _objBusiness_User
            newfrmSKU.ShowDialog()
            newfrmSKU.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        Try
            Dim newfrmAdjust As New frmAdjustMain
            newfrmAdjust.objBusiness_User = _objBusiness_User
            newfrmAdjust.ShowDialog()
            newfrmAdjust.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try


    End Sub
    Private Sub Load_Pending_Job()

        Try

            ' A new proxy is created on each refresh, and it hides the form-level field inside
            ' this method.
            Dim objBusiness_Layer As New WMS_Mobile_Ixlanor.WebReference.Business_Layer
            ' The six-slot array is replaced by whatever the service returns. Only indices 0 to 4
            ' are read below, so a shorter result throws IndexOutOfRangeException.
            Dim Pendingjobarray(5) As String


            Pendingjobarray = objBusiness_Layer.GetPendingJob_Sharp(objBusiness_User)


            ' Each caption is rebuilt from the button's Tag, so repeated refreshes never stack
            ' counts. With Tag "Putaway" and count "3", the caption becomes "Putaway [3]". A
            ' button without a Tag throws here.
            btnPutaway.Text = btnPutaway.Tag.ToString & " [" & Pendingjobarray(0).ToString & "]"
            btnPicking.Text = btnPicking.Tag.ToString & " [" & Pendingjobarray(1).ToString & "]"
            btnLoading.Text = btnLoading.Tag.ToString & " [" & Pendingjobarray(2).ToString & "]"
            ' Adjust and Checker have no space before the bracket, so they show, for example,
            ' "Adjust[2]".
            btnAdjust.Text = btnAdjust.Tag.ToString & "[" & Pendingjobarray(3).ToString & "]"
            bttChecker.Text = bttChecker.Tag.ToString & "[" & Pendingjobarray(4).ToString & "]"
        Catch ex As Exception
            ' Rethrows to the caller. Click handlers show the full text, while Menu_Load shows
            ' only Message.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Opens the same barcode-mapping form as Button1_Click, with the same refresh afterwards. It
    ''' has no Handles clause.
    ''' </summary>
    Private Sub bttBMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim newfrmMapBarcode As New LP_frmMapping_Barcode_LP
            newfrmMapBarcode.objBusiness_User = _objBusiness_User
            newfrmMapBarcode.ShowDialog()
            newfrmMapBarcode.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the hand-over form. This button's count comes from index 4 of the pending-job result.
    ''' </summary>
    Private Sub bttChecker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttChecker.Click
        Try
            Dim newfrmMapBarcode As New LP_frmHandOverItem
            newfrmMapBarcode.objBusiness_User = _objBusiness_User
            newfrmMapBarcode.ShowDialog()
            newfrmMapBarcode.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' The wait cursor covers the service call. Finally restores the default on both the
            ' success and the error path.
            Cursor.Current = Cursors.WaitCursor

            Me.Load_Pending_Job()
            ' Repaints at once so the new captions appear without waiting for the next paint.
            Me.Refresh()

        Catch ex As Exception
            ' Reset before the message box so the dialog does not show a busy cursor. Finally
            ' resets it again afterwards.
            Cursor.Current = Cursors.Default
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Barcode mapping has no pending count, so only the other captions change on the refresh.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim newfrmMapBarcode As New LP_frmMapping_Barcode_LP
            newfrmMapBarcode.objBusiness_User = _objBusiness_User
            newfrmMapBarcode.ShowDialog()
            newfrmMapBarcode.Dispose()
            Call Load_Pending_Job()
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the rights list with an empty second argument. If the first table has no rows, it
    ''' exits before DisableBTN, so the buttons keep their current enabled states. Otherwise it
    ''' disables all role buttons and applies each row in order, so for a name listed twice the
    ''' later row wins.
    ''' </summary>
    Public Sub LoadBtnControl()
        Try
            Dim ds As New DataSet
            Dim MenuItemName As String
            Dim dt As New DataTable
            Dim enable As Boolean
            Dim objHT As New Generic.Dictionary(Of String, Boolean)
            ds = objBusiness_Layer.GetControlBtnMobile(_objBusiness_User, "")
            ' A data set with no tables throws here, and the error is rethrown to the caller.
            If ds.Tables(0).Rows.Count <= 0 Then
                Exit Sub
            End If
            dt = ds.Tables(0)
            MenuItemName = ""

            Call DisableBTN()

            For i As Integer = 0 To dt.Rows.Count - 1
                ' The cell is converted implicitly to String. A DBNull value throws and is
                ' rethrown.
                MenuItemName = dt.Rows(i).Item("menuItem_Name")
                ' For a row ("btnSKU", True), btnSKU is enabled. A row with False leaves it
                ' disabled after DisableBTN.
                enable = dt.Rows(i).Item("Enable")
                Call ControlEnableBtn(MenuItemName, enable)

            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Maps a menu item name to the matching button. Names not listed in the Select do nothing, so
    ''' unknown entries in the rights list are ignored.
    ''' </summary>
    Public Sub ControlEnableBtn(ByVal btnName As String, ByVal ctrl As Boolean)
        Try
            Select Case btnName
                Case "btnAdjust"
                    btnAdjust.Enabled = ctrl
                Case "btnLoading"
                    btnLoading.Enabled = ctrl
                Case "btnPicking"
                    btnPicking.Enabled = ctrl
                Case "btnPutaway"
                    btnPutaway.Enabled = ctrl
                Case "btnReceipt"
                    btnReceipt.Enabled = ctrl
                Case "btnRelocate"
                    btnRelocate.Enabled = ctrl
                Case "btnstock"
                    btnstock.Enabled = ctrl
                Case "btnSKU"
                    btnSKU.Enabled = ctrl
                Case "bttChecker"
                    bttChecker.Enabled = ctrl
                Case "Button1"
                    Button1.Enabled = ctrl

            End Select
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub
    ''' <summary>
    ''' Covers the same ten buttons as ControlEnableBtn. Refresh and Logout are not touched, so the
    ''' user can still refresh or leave when no rights are granted.
    ''' </summary>
    Public Sub DisableBTN()

        Try
            btnAdjust.Enabled = False
            btnLoading.Enabled = False
            btnPicking.Enabled = False
            btnPutaway.Enabled = False
            btnReceipt.Enabled = False
            btnRelocate.Enabled = False
            btnstock.Enabled = False
            btnSKU.Enabled = False
            bttChecker.Enabled = False
            Button1.Enabled = False
        Catch ex As Exception
            Dim str As String
            str = ex.ToString
            MsgBox(str, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub
#End Region

End Class
