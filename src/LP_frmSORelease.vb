''' <summary>
''' Sales orders waiting to be loaded and released. A typed or scanned DO/SO number plus Enter narrows
''' the list; "เลือก" opens the loading screen for the highlighted order and the list reloads after.
''' </summary>
Partial Public Class LP_frmSORelease

    ''' <summary>
    ''' One alert dialog instance is reused for every message on this screen.
    ''' </summary>
    Private _MsgAlert As New LP_frmMsgAlert
    Private _objBusiness_User As New WebReference.Session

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

    Private Sub LP_frmSORelease_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starts with every waiting order listed and row 0 highlighted.
            Call GetSO_Loading(0, "")
            txtSalesOrder_No.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' strWhere is "" (all) or the fragment built in txtSalesOrder_No_KeyPress. Returns the number of
    ''' rows listed.
    ''' </summary>
    Private Function GetSO_Loading(ByVal pintRow_Select As Integer, ByVal strWhere As String) As Integer
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            ' strWhere is passed to the service unchanged.
            Dim objData_Source As DataSet = objBusiness_Layer.GetSO_Loading(objBusiness_User, strWhere)
            Dim dt As DataTable = objData_Source.Tables(0)
            ' The grid's first table style must carry the table's name, or its column layout is
            ' not applied.
            grdSalesOrder.TableStyles(0).MappingName = dt.TableName
            grdSalesOrder.DataSource = dt
            lblTotal.Text = "รวม : " & CStr(dt.Rows.Count) & " รายการ "
            ' Out-of-range rows are ignored. For example, if intRow is 6 but 2 rows come back, the
            ' grid keeps its default row.
            If dt.Rows.Count > 0 AndAlso pintRow_Select >= 0 AndAlso pintRow_Select <= dt.Rows.Count - 1 Then
                grdSalesOrder.CurrentRowIndex = pintRow_Select
            End If
            Cursor.Current = Cursors.Default
            Return dt.Rows.Count
        Catch ex As Exception
            ' The cursor is reset before the rethrow, so the caller's handler shows the error with
            ' a normal cursor.
            Cursor.Current = Cursors.Default
            Throw ex
        End Try
    End Function

    Private Sub txtSalesOrder_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesOrder_No.KeyPress
        Try
            If AccessKey(e) = True Then
                Dim strWhere As String = ""
                If txtSalesOrder_No.Text.Trim <> "" Then
                    ' Single quotes are doubled so the value stays inside the quoted literal; for
                    ' example, AB'1 becomes AB''1. The leading " And " means the fragment is
                    ' appended after a condition the service already has.
                    strWhere = " And SalesOrder_No ='" & txtSalesOrder_No.Text.Trim.Replace("'", "''") & "'"
                End If
                ' Zero rows counts as not found only when a number was typed. Enter on an empty
                ' box just reloads all orders.
                If GetSO_Loading(0, strWhere) = 0 AndAlso strWhere <> "" Then
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ DO/SO นี้ที่รอ Load")
                    txtSalesOrder_No.Text = ""
                    ' The full list is reloaded so the grid is not left empty after a miss.
                    Call GetSO_Loading(0, "")
                    txtSalesOrder_No.Focus()
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' The grid's data source is the table bound by GetSO_Loading.
            Dim dt As DataTable = grdSalesOrder.DataSource
            If dt.Rows.Count = 0 OrElse grdSalesOrder.CurrentRowIndex < 0 Then
                _MsgAlert.ShowMessage("ไม่พบรายการ DO/SO ที่รอ Load")
                Exit Sub
            End If
            ' The position is remembered before the dialog opens, so the same row can be
            ' highlighted again after the reload.
            Dim intRow As Integer = grdSalesOrder.CurrentRowIndex
            Dim drwSalesOrder As DataRow = dt.Rows(intRow)
            Dim objForm As New LP_frmLoadingDetail
            objForm.objBusiness_User = objBusiness_User
            objForm.SalesOrder_Index = drwSalesOrder("SalesOrder_Index").ToString
            objForm.SalesOrder_No = drwSalesOrder("SalesOrder_No").ToString
            objForm.ShowDialog()
            ' A form shown modally is not disposed when it closes, so it is disposed here.
            objForm.Dispose()
            txtSalesOrder_No.Text = ""
            ' The full list is reloaded with the filter dropped, and the bounds check handles a
            ' list that has become shorter.
            Call GetSO_Loading(intRow, "")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
