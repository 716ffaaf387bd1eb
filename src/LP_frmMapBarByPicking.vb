''' <summary>
''' Shows the SKUs linked to one withdrawal and lets the user open each one in an edit form.
''' Load_SKU_ID fetches the list from the web service, using the session and Withdraw_Index, and
''' binds it to the grid. Both properties must be set before the form loads, because Load calls
''' Load_SKU_ID straight away. Choosing a row copies its values into LP_frmSKU_Edit and shows that
''' form modally. When the edit form closes, the list is fetched again and the same row is selected.
''' </summary>
Public Class LP_frmMapBarByPicking
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Dim _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Sent unchanged to the service as the withdrawal filter. It is empty until the caller sets
    ''' it.
    ''' </summary>
    Dim _Withdraw_Index As String = ""
#Region " Property "
    Public Property objBusiness_User() As WebReference.Session
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
        Get
            Return _objBusiness_User
        End Get
    End Property
    Public Property Withdraw_Index() As String
        Set(ByVal pWithdraw As String)
            _Withdraw_Index = pWithdraw
        End Set
        Get
            Return _Withdraw_Index
        End Get
    End Property


#End Region
    Private Sub grdSKU_DoubleClick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdSKU.DoubleClick
        Try
            ' Only acts when a row is current, then reuses the Choose logic.
            If grdSKU.CurrentRowIndex >= 0 Then
                Call btnChoose_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoose.Click
        Try
            Dim dt As DataTable
            Dim dr As DataRow
            Dim frm As LP_frmSKU_Edit
            If (grdSKU.CurrentRowIndex >= 0) Then
                frm = New LP_frmSKU_Edit
                dt = New DataTable
                dt = grdSKU.DataSource
                If (dt.Rows.Count > 0) Then
                    ' The grid row index is used directly as a DataTable row index, so this
                    ' assumes the grid shows rows in table order.
                    dr = dt.Rows(grdSKU.CurrentRowIndex)
                    frm.objBusiness_User = objBusiness_User

                    frm.SKU_Index = dr("SKU_Index").ToString
                    frm.SKU_ID = dr("SKU_ID").ToString
                    ' The display name comes from the "Str1" column.
                    frm.SKU_Name = dr("Str1").ToString
                    frm.Barcode1 = dr("Barcode1").ToString

                    frm.SN_Digit = 0
                    frm.QtyPerPallet = dr("Qty_Per_Pallet").ToString
                    frm.UnitWeight_Index = dr("Weight").ToString
                    frm.Unit_Width = dr("Unit_Width").ToString()
                    frm.Unit_Length = dr("Unit_Length").ToString()
                    frm.Unit_Height = dr("Unit_Height").ToString()
                    frm.Unit_Volume = dr("Unit_Volume").ToString()

                    frm.IsControlAsset = False
                    dr = Nothing
                    frm.ShowDialog()
                    ' The list is reloaded after the modal edit so that saved changes appear, and
                    ' the current row is passed in so it can be selected again.
                    Call Load_SKU_ID(grdSKU.CurrentRowIndex)

                End If
                ' Runs whether or not the table had rows.
                frm.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Me.Close()
    End Sub

    Private Sub Load_SKU_ID(ByVal pintRow_Index As Integer)
        Try

            Cursor.Current = Cursors.WaitCursor
            Dim objStockile As New WebReference.Business_Layer
            Dim ds As New DataSet
            Dim dtStockife As New DataTable
            ds = objStockile.GetSKU_By_Withdraw_LP(objBusiness_User, Withdraw_Index)
            dtStockife = ds.Tables(0)
            ' The first table style is renamed to match the returned table so that its columns
            ' still apply.
            grdSKU.TableStyles(0).MappingName = dtStockife.TableName
            grdSKU.DataSource = dtStockife
            If dtStockife.Rows.Count > 0 Then
                ' Restores the selection only for indexes from 1 up to the last row, because row 0
                ' is already the default. For example, with 3 rows, index 2 is restored and index
                ' 5 is ignored.
                If (pintRow_Index <= (dtStockife.Rows.Count - 1) And pintRow_Index > 0) Then
                    grdSKU.CurrentRowIndex = pintRow_Index

                End If
            End If
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' Resets the cursor here too, so a failed fetch does not leave the wait cursor
            ' showing.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString())
        End Try
    End Sub

    Private Sub LP_frmMapBarByPicking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Load_SKU_ID(0)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message.ToString())
        End Try
    End Sub

End Class
