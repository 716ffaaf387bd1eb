''' <summary>
''' Withdraw (picking) documents still to be picked. "เลือก" only sets Withdraw_No and closes, which
''' is what the picking screens' "งานคงค้าง" button needs. From the menus, "เบิก" opens the picking
''' screen for the highlighted document and "DO/SO" its DO/SO lines.
''' </summary>
Partial Public Class frmPickingMain

    ''' <summary>
    ''' One alert dialog instance is reused for every message on this screen.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Stays "" until the select button sets it, and nothing else writes it.
    ''' </summary>
    Private _Withdraw_No As String = ""

    ''' <summary>
    ''' The session must be set before the form is shown, because Load queries the service with it.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    ''' <summary>
    ''' The document chosen with "เลือก"; "" when the list was closed without choosing.
    ''' </summary>
    Public ReadOnly Property Withdraw_No() As String
        Get
            Return _Withdraw_No
        End Get
    End Property

    Private Sub frmPickingMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Loads the list with row 0 highlighted.
            Call GetPicking_List(0)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub GetPicking_List(ByVal pintRow_Select As Integer)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            Dim objData_Source As DataSet = objBusiness_Layer.GetPickingList_Sharp(objBusiness_User)
            Dim dt As DataTable = objData_Source.Tables(0)
            ' The grid's first table style must carry the table's name, or its column layout is
            ' not applied.
            grdWithdraw.TableStyles(0).MappingName = dt.TableName
            grdWithdraw.DataSource = dt
            lblTotal.Text = "รวม : " & CStr(dt.Rows.Count) & " รายการ "
            ' Out-of-range rows are ignored. For example, after picking empties the last of 4
            ' documents, intRow 3 against 3 rows leaves the grid's default row.
            If dt.Rows.Count > 0 AndAlso pintRow_Select >= 0 AndAlso pintRow_Select <= dt.Rows.Count - 1 Then
                grdWithdraw.CurrentRowIndex = pintRow_Select
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset before the rethrow, so Load or btnPick_Click shows the error
            ' with a normal cursor.
            Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The highlighted document, or Nothing (after telling the user) when the list is empty.
    ''' </summary>
    Private Function Current_Withdraw() As DataRow
        ' All three action buttons share this lookup and use the row at CurrentRowIndex. A Nothing
        ' result means the message has already been shown.
        Dim dt As DataTable = grdWithdraw.DataSource
        If dt.Rows.Count = 0 OrElse grdWithdraw.CurrentRowIndex < 0 Then
            _MsgAlert.ShowMessage("ไม่พบใบเบิกที่รอเบิกสินค้า")
            Return Nothing
        End If
        Return dt.Rows(grdWithdraw.CurrentRowIndex)
    End Function

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            Dim drwWithdraw As DataRow = Current_Withdraw()
            If drwWithdraw Is Nothing Then Exit Sub
            ' The number is set just before Close, so whoever opened this list can read
            ' Withdraw_No once ShowDialog returns.
            _Withdraw_No = drwWithdraw("Withdraw_No").ToString
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picking screen with the document's lines as its Picking_Data, then reloads the list.
    ''' </summary>
    Private Sub btnPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPick.Click
        Try
            Dim drwWithdraw As DataRow = Current_Withdraw()
            If drwWithdraw Is Nothing Then Exit Sub
            ' The position is taken before the dialog opens, so the reload can highlight the same
            ' row.
            Dim intRow As Integer = grdWithdraw.CurrentRowIndex

            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' The lines are fetched here, by Withdraw_Index, and handed to the picking screen
            ' rather than loaded by it.
            Dim dtPicking As DataTable = objBusiness_Layer.GetWithdrawItem_Sharp(objBusiness_User, drwWithdraw("Withdraw_Index").ToString).Tables(0)
            Cursor.Current = Cursors.Default

            Dim objForm As New LP_frmPickingItem_Non_SN
            objForm.objBusiness_User = objBusiness_User
            objForm.Withdraw_Index = drwWithdraw("Withdraw_Index").ToString
            objForm.Withdraw_No = drwWithdraw("Withdraw_No").ToString
            objForm.Picking_Data = dtPicking
            ' SubR and CS_Name are read from the first line only. When no lines come back they are
            ' not set, so the picking screen keeps whatever defaults it has.
            If dtPicking.Rows.Count > 0 Then
                objForm.SubR = dtPicking.Rows(0)("SubRoute_No").ToString
                objForm.CS_Name = dtPicking.Rows(0)("CS_Name").ToString
            End If
            objForm.Is_Start_Picking = True
            objForm.ShowDialog()
            objForm.Dispose()

            ' The list is reloaded after picking, since the document's remaining work may have
            ' changed.
            Call GetPicking_List(intRow)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSO.Click
        Try
            Dim drwWithdraw As DataRow = Current_Withdraw()
            If drwWithdraw Is Nothing Then Exit Sub
            ' Unlike the pick button, closing this dialog does not reload the list.
            Dim objForm As New LP_frmPickingItem_By_SO
            objForm.objBusiness_User = objBusiness_User
            objForm.Withdraw_Index = drwWithdraw("Withdraw_Index").ToString
            objForm.Withdraw_No = drwWithdraw("Withdraw_No").ToString
            objForm.ShowDialog()
            objForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing without pressing select leaves Withdraw_No as "".
        Me.Close()
    End Sub

End Class
