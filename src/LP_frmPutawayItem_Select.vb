''' <summary>
''' Chooser for a barcode that maps to several SKUs of the receipt. The caller hands in the remaining
''' lines (odtPutaway) and reads back odtSelect: a copy of the chosen line, or no rows when the user
''' closes without choosing. No service call is made here.
''' </summary>
Partial Public Class LP_frmPutawayItem_Select

    Private _MsgAlert As New LP_frmMsgAlert
    Private _Order_No As String = ""
    Private _odtPutaway As New DataTable
    Private _odtSelect As New DataTable

#Region "Property"
    Public Property Order_No() As String
        Get
            Return _Order_No
        End Get
        Set(ByVal Value As String)
            _Order_No = Value
        End Set
    End Property

    Public Property odtPutaway() As DataTable
        Get
            Return _odtPutaway
        End Get
        Set(ByVal Value As DataTable)
            _odtPutaway = Value
        End Set
    End Property

    ''' <summary>
    ''' Same columns as odtPutaway. Never Nothing; 0 rows means nothing was chosen.
    ''' </summary>
    Public ReadOnly Property odtSelect() As DataTable
        Get
            Return _odtSelect
        End Get
    End Property
#End Region

    Private Sub LP_frmPutawayItem_Select_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtOrder_No.Text = _Order_No
            _odtSelect = _odtPutaway.Clone
            grdPutaway.TableStyles(0).MappingName = _odtPutaway.TableName
            grdPutaway.DataSource = _odtPutaway
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            If _odtPutaway.Rows.Count = 0 OrElse grdPutaway.CurrentRowIndex < 0 Then
                _MsgAlert.ShowMessage("กรุณาเลือกรายการสินค้า")
                Exit Sub
            End If
            _odtSelect = _odtPutaway.Clone
            _odtSelect.ImportRow(_odtPutaway.Rows(grdPutaway.CurrentRowIndex))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
