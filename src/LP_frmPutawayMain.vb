''' <summary>
''' Receipts that still have goods to put away. A typed or scanned receipt number plus Enter narrows
''' the list; "เลือก" opens the putaway screen for the highlighted receipt and the list reloads after.
''' </summary>
Partial Public Class LP_frmPutawayMain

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

    Private Sub LP_frmPutawayMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starts with the full list and row 0 highlighted.
            Call GetPutaway_Order(0, "")
            txtOrder_No.Focus()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    ''' <summary>
    ''' An empty number lists every receipt with putaway remaining; otherwise only that receipt.
    ''' Returns the number of rows listed.
    ''' </summary>
    Private Function GetPutaway_Order(ByVal pintRow_Select As Integer, ByVal pstrOrder_No As String) As Integer
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim objBusiness_Layer As New WebReference.Business_Layer
            Dim objData_Source As DataSet
            ' An empty number selects the call for all receipts; any other value selects the call
            ' for that one receipt.
            If pstrOrder_No = "" Then
                objData_Source = objBusiness_Layer.GetPutaway_Remain_All(objBusiness_User)
            Else
                objData_Source = objBusiness_Layer.GetPutaway_Remain_Order_No_LP(objBusiness_User, pstrOrder_No)
            End If
            Dim dt As DataTable = objData_Source.Tables(0)
            ' The grid's first table style must carry the table's name, or its column layout is
            ' not applied.
            grdOrder.TableStyles(0).MappingName = dt.TableName
            grdOrder.DataSource = dt
            lblTotal.Text = "รวม : " & CStr(dt.Rows.Count) & " รายการ "
            ' Out-of-range rows are ignored. For example, if intRow is 4 but only 3 rows come
            ' back, the grid keeps its default row.
            If dt.Rows.Count > 0 AndAlso pintRow_Select >= 0 AndAlso pintRow_Select <= dt.Rows.Count - 1 Then
                grdOrder.CurrentRowIndex = pintRow_Select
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

    Private Sub txtOrder_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrder_No.KeyPress
        Try
            If AccessKey(e) = True Then
                ' Zero rows counts as not found only when a number was typed. Enter on an empty
                ' box just reloads every receipt.
                If GetPutaway_Order(0, txtOrder_No.Text.Trim) = 0 AndAlso txtOrder_No.Text.Trim <> "" Then
                    _MsgAlert.ShowMessage("ไม่พบเลขที่ใบรับนี้ หรือจัดเก็บครบแล้ว")
                    txtOrder_No.Text = ""
                    ' The full list is reloaded so the grid is not left empty after a miss.
                    Call GetPutaway_Order(0, "")
                    txtOrder_No.Focus()
                End If
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' The grid's data source is the table bound by GetPutaway_Order.
            Dim dt As DataTable = grdOrder.DataSource
            If dt.Rows.Count = 0 OrElse grdOrder.CurrentRowIndex < 0 Then
                _MsgAlert.ShowMessage("ไม่พบรายการที่ต้องจัดเก็บ")
                Exit Sub
            End If
            ' The position is remembered before the dialog opens, so the same row can be
            ' highlighted again after the reload.
            Dim intRow As Integer = grdOrder.CurrentRowIndex
            Dim drwOrder As DataRow = dt.Rows(intRow)
            Dim objForm As New LP_frmPutawayItem
            objForm.objBusiness_User = objBusiness_User
            objForm.Order_Index = drwOrder("Order_Index").ToString
            objForm.Order_No = drwOrder("Order_No").ToString
            objForm.Ref_No1 = drwOrder("Ref_No1").ToString
            objForm.ShowDialog()
            ' A form shown modally is not disposed when it closes, so it is disposed here.
            objForm.Dispose()
            txtOrder_No.Text = ""
            ' The full list is reloaded after putaway, and the typed filter is dropped. The bounds
            ' check in GetPutaway_Order handles a list that has grown shorter.
            Call GetPutaway_Order(intRow, "")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
