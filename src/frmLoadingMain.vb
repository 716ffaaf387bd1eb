''' <summary>
''' Lists sales-order loading records from the business-layer web service in a grid and opens a
''' detail dialog for the row the user picks. GetSO_Loading fetches the data set for the session
''' held in objBusiness_User, binds its first table, shows the row count and restores a selected
''' row. The form's load event, the search box and the return from the detail dialog all reload
''' through it. Double-clicking the grid or pressing the select button goes through
''' SelectSalesOrder, which hands the session and the row's fields to frmLoadingDetail and then
''' reloads.
''' </summary>
Public Class frmLoadingMain
    Dim objBusiness_Layer As New WebReference.Business_Layer
    Dim _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Session passed to every business-layer fetch and handed on to each dialog this form opens;
    ''' it is a new Session unless a caller assigns one before the form loads.
    ''' </summary>
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private Sub LP_frmLoadingMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The first fill has no filter and selects the first row.
            Call GetSO_Loading(0, "")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' strWhere is passed unchanged to the service as a filter fragment; an empty string gives the
    ''' unfiltered list. pintRow_Select only moves the selection when it is a valid index: with 5
    ''' rows, 4 is selected but 5 leaves the grid's default row.
    ''' </summary>
    Private Sub GetSO_Loading(ByVal pintRow_Select As Integer, ByVal strWhere As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objData_Source As New DataSet
            Dim objBusiness_Layer As New WebReference.Business_Layer
            objData_Source = objBusiness_Layer.GetSO_Loading(objBusiness_User, strWhere)
            ' The table style's mapping name must match the bound table's name, or the grid
            ' ignores that style's column layout.
            grdSO_Status_Loading.TableStyles(0).MappingName = objData_Source.Tables(0).TableName
            grdSO_Status_Loading.DataSource = objData_Source.Tables(0)
            lblTotal.Text = "รวม : " & CStr(objData_Source.Tables(0).Rows.Count) & " รายการ "
            If objData_Source.Tables(0).Rows.Count > 0 Then
                If pintRow_Select <= objData_Source.Tables(0).Rows.Count - 1 Then
                    grdSO_Status_Loading.CurrentRowIndex = pintRow_Select
                End If
            End If

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Rethrown so the calling event handler resets the cursor and shows the message.
            Throw ex
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            Call SelectSalesOrder()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub SelectSalesOrder()
        Try
            Dim dtbSalesOrder As New DataTable

            ' The grid's source is the DataTable bound in GetSO_Loading, so the grid's current row
            ' index selects the matching row of that table.
            dtbSalesOrder = grdSO_Status_Loading.DataSource
            If dtbSalesOrder.Rows.Count > 0 Then
                Dim objForm As New frmLoadingDetail
                Dim drwSalesOrder As DataRow = dtbSalesOrder.Rows(grdSO_Status_Loading.CurrentRowIndex)
                objForm.objBusiness_User = objBusiness_User
                objForm.SalesOrder_Index = drwSalesOrder("SalesOrder_Index").ToString
                ' The row's Withdraw_No goes into SalesOrder_No, and its SalesOrder_No goes into
                ' SalesOrder_No_DO.
                objForm.SalesOrder_No = drwSalesOrder("Withdraw_No").ToString
                objForm.Withdraw_Index = drwSalesOrder("Withdraw_Index").ToString
                objForm.SalesOrder_No_DO = drwSalesOrder("SalesOrder_No").ToString
                objForm.lblRemain.Text = "รวม " & drwSalesOrder("Qty").ToString
                ' Modal: the lines below run after the dialog closes, clearing the search box and
                ' reloading unfiltered at the same row index so that changes made in the dialog
                ' show up.
                objForm.ShowDialog()
                objForm.Dispose()
                txtSalesOrder_No.Text = ""
                Call GetSO_Loading(grdSO_Status_Loading.CurrentRowIndex, "")
                drwSalesOrder = Nothing
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub grdSO_Status_Loading_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSO_Status_Loading.DoubleClick
        Try
            Call SelectSalesOrder()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub txtSalesOrder_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesOrder_No.KeyPress
        Try
            ' The search runs only for keys that ModFunction.AccessKey accepts. Single quotes in
            ' the typed text are doubled so it stays inside the quoted literal, and the selection
            ' returns to the first row.
            If ModFunction.AccessKey(e) = True Then
                GetSO_Loading(0, " And Withdraw_No ='" + txtSalesOrder_No.Text.Replace("'", "''") + "'")
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnChange_SN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim objForm As New LP_frmLoading_Change
            objForm.objBusiness_User = objBusiness_User
            objForm.ShowDialog()
            objForm.Dispose()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnViewWithdraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim objForm As New LP_frmPickingItem_Old
            objForm.objBusiness_User = objBusiness_User
            objForm.ShowDialog()
            objForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub txtSalesOrder_No_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSalesOrder_No.TextChanged

    End Sub
End Class
