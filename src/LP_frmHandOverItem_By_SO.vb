' Shows the items of one withdrawal document in a grid. The caller sets objBusiness_User,
' Withdraw_Index and Withdraw_No before showing the form. On Load, the form shows the number and
' asks the Business_Layer for the items of that index. It then binds the first returned table to
' the grid. Any error there is rethrown to the Load handler and shown in a message box. Back
' closes the form.
Imports WMS_Mobile_Ixlanor.WebReference
Public Class LP_frmHandOverItem_By_SO
    Inherits System.Windows.Forms.Form

#Region "DECLAR Variable"
    Private _objBusiness_User As New WebReference.Session()
    ''' <summary>
    ''' Read only in the Load handler, so it must be set before the form is first shown.
    ''' </summary>
    Private _Withdraw_Index As String = ""
    Private _Withdraw_No As String = ""

#End Region

#Region "Public Property"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return Me._objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            Me._objBusiness_User = Value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return Me._Withdraw_Index
        End Get
        Set(ByVal Value As String)
            Me._Withdraw_Index = Value
        End Set
    End Property


    Public Property Withdraw_No() As String
        Get
            Return Me._Withdraw_No
        End Get
        Set(ByVal Value As String)
            Me._Withdraw_No = Value
        End Set
    End Property
#End Region

#Region "Form Event"
    Private Sub PickingDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The Finally block restores the cursor even when the fetch fails.
            Cursor.Current = Cursors.WaitCursor
            txtWithdraw_No.Text = Withdraw_No
            GetWithdrawItemData(Withdraw_Index)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "WMS Mobile")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Method"
    Private Sub GetWithdrawItemData(ByVal pstrWithdraw_Index As String)
        Dim objBusiness As New WebReference.Business_Layer()

        Try
            Dim objDataSet As DataSet
            Dim objDataTable As DataTable

            objDataSet = objBusiness.GetWithdrawItem_Sharp(Me.objBusiness_User, pstrWithdraw_Index)
            objDataTable = objDataSet.Tables(0)

            ' MappingName must equal the returned table's name, or the grid ignores the designed
            ' column style.
            Me.grdPickAssetItem.TableStyles(0).MappingName = objDataTable.TableName
            Me.grdPickAssetItem.DataSource = objDataTable

        Catch ex As Exception
            ' Rethrown so the Load handler's catch reports it.
            Throw (ex)

        End Try
    End Sub
#End Region

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub
End Class
