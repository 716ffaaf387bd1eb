''' <summary>
''' Looks up the SKUs held at a typed location and lets the user open one for barcode mapping. An
''' accepted key press in the location box runs CheckLocation, which asks the business-layer service
''' for that location's SKUs. Only if rows come back does LoadingSku_By_Location query again and
''' bind the result to the grid. The edit button opens the current grid row's SKU in the edit form,
''' modally and in mapping mode, then reloads the grid. The objBusiness_User session is passed to
''' every service call and to the edit form.
''' </summary>
Public Class LP_frmMapping_Barcode_LP

    Dim _strLocation_Index As String = ""

    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Service proxy shared by every lookup on this form.
    ''' </summary>
    Dim _oBL As New WebReference.Business_Layer

    Private _AppMode As Mode
    Enum Mode
        [Online]
        [Offline]
    End Enum

    Dim _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()

    End Sub

    Private Sub btnEdit_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_SKU.Click
        Try
            Call SelectSku()
            Call LoadingSku_By_Location()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtLocation_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocation.KeyPress
        ' The lookup runs only when AccessKey accepts the key press.
        If AccessKey(e) = True Then
            Try

                If CheckLocation() = False Then Exit Sub
                LoadingSku_By_Location()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the trimmed location yields at least one SKU row. On an empty entry
    ''' or no rows it shows an alert, clears the box and refocuses it. Errors are rethrown to the
    ''' key handler, which displays them.
    ''' </summary>
    Private Function CheckLocation() As Boolean
        Try
            Dim _ds As New DataSet
            Dim _dt As New DataTable

            _ds = _oBL.GetSku_By_Location(_objBusiness_User, txtLocation.Text.Trim)
            _dt = _ds.Tables(0)

            If txtLocation.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาระบุ Location")
                txtLocation.Text = ""
                txtLocation.Focus()

                Return False
            End If
            If _dt.Rows.Count > 0 Then
                Return True
            End If

            _MsgAlert.ShowMessage("ไม่พบข้อมูลในระบบ")
            txtLocation.Text = ""
            txtLocation.Focus()
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub LoadingSku_By_Location()
        Try
            Dim dt As New DataTable
            Dim ds As New DataSet

            ' Queries again instead of reusing CheckLocation's result, so a reload after SelectSku
            ' shows any edits.
            ds = _oBL.GetSku_By_Location(_objBusiness_User, txtLocation.Text.Trim)
            dt = ds.Tables(0)

            grdSKU_In_Location.DataSource = dt
            ' The table style's mapping name must match the bound table's name, or the style's
            ' column layout is not applied.
            grdSKU_In_Location.TableStyles(0).MappingName = dt.TableName

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SelectSku()
        Try
            Dim dtSku As New DataTable
            Dim drSku() As DataRow

            ' If no location has been loaded yet, this is empty and the method does nothing.
            dtSku = grdSKU_In_Location.DataSource

            If dtSku IsNot Nothing AndAlso dtSku.Rows.Count > 0 Then
                ' Single quotes are doubled so that an id such as O'B becomes O''B inside the
                ' filter expression.
                drSku = dtSku.Select("Sku_Id  ='" & grdSKU_In_Location.Item(grdSKU_In_Location.CurrentRowIndex, 0).ToString.Replace("'", "''") & "'")

                If drSku.Length > 0 Then
                    Dim objForm As New LP_frmSKU_Edit
                    objForm.objBusiness_User = objBusiness_User
                    ' The edit form is given Sku_Index, not the Sku_Id shown in the grid.
                    objForm.SKU_Index = drSku(0)("Sku_Index").ToString
                    objForm.Mapping_Barcode = True
                    objForm.ShowDialog()
                    ' ShowDialog blocks until the edit form closes, so disposal follows the user's
                    ' edits.
                    objForm.Dispose()
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LP_frmMapping_Barcode_LP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            txtLocation.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
