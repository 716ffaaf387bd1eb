''' <summary>
''' Shows the line items of one withdraw document on a handheld form. The caller sets
''' objBusiness_User, Withdraw_Index and Withdraw_No before the form loads. On Load, the number is
''' displayed and the index is sent with the session to the web service. The first returned table is
''' bound to the grid. Any failure comes back up to Load and is shown in a message box.
''' </summary>
Public Class LP_frmPickingItem_By_SO
#Region "Member"
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Both fields default to empty, and an empty index is still passed to the service unchanged.
    ''' </summary>
    Private _Withdraw_Index As String = ""
    Private _Withdraw_No As String = ""
#End Region

#Region "Properties"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property Withdraw_Index() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal Value As String)
            _Withdraw_Index = Value
        End Set
    End Property
    Public Property Withdraw_No() As String
        Get
            Return _Withdraw_No
        End Get
        Set(ByVal Value As String)
            _Withdraw_No = Value
        End Set
    End Property
#End Region

    Private Sub PickingDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The cursor set here is restored in Finally, so it resets even when loading fails.
            Cursor.Current = Cursors.WaitCursor
            '------------------------------------
            txtWithdraw_No.Text = Me.Withdraw_No
            '------------------------------------
            GetWithdrawItemData(Me.Withdraw_Index)
            '------------------------------------
        Catch ex As Exception
            MsgBox(ex.Message, 64, "WMS Mobile")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub GetWithdrawItemData(ByVal pstrWithdraw_Index As String)
        Dim objBusiness_Layer As New WebReference.Business_Layer
        Try
            Dim ds As DataSet = objBusiness_Layer.GetWithdrawItem_Sharp(Me.objBusiness_User, pstrWithdraw_Index)
            ' Only the first table is used, and any other tables in the DataSet are ignored.
            Dim dt As DataTable = ds.Tables(0)

            ' The grid applies a table style only when its MappingName matches the bound table's
            ' name, so the designed columns follow whatever name the service returns.
            Me.grdPickAssetItem.TableStyles(0).MappingName = dt.TableName
            Me.grdPickAssetItem.DataSource = dt

        Catch ex As Exception
            ' Rethrown so PickingDoc_Load reports the error to the user.
            Throw ex
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

End Class
