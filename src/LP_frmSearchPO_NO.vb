''' <summary>
''' A search form that looks up purchase orders by number within a document type and opens a receipt
''' form for the selected one. On load, LoadingTypePO fills the type combo. Pressing Enter in the
''' text box then runs one of two service queries, chosen by the combo's selected value, and binds
''' the results to the grid. Selecting a row passes that row's fields and the shared session to a
''' modal receipt form. When that form closes, the code may delete an order and reruns the same
''' query to refresh the grid.
''' </summary>
Public Class LP_frmSearchPO_NO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Session that is passed to every service call and handed on to the receipt form; set it
    ''' through objBusiness_User before the form loads, because LoadingTypePO uses it.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Private _MsgAlert As New LP_frmMsgAlert
    ''' <summary>
    ''' Service proxy shared by both search paths; LoadingTypePO creates its own local instance
    ''' instead.
    ''' </summary>
    Private oBL As New WebReference.Business_Layer


    Enum Mode
        Online
        Offline
    End Enum
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property
    ''' <summary>
    ''' Exceptions rethrown by LoadingTypePO leave this handler uncaught.
    ''' </summary>
    Private Sub LP_frmSearchPO_NO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSearchPO_NO.Focus()
        LoadingTypePO()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the text and the grid but keeps the selected document type.
    ''' </summary>
    Private Sub btnCanclePO_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanclePO_NO.Click
        txtSearchPO_NO.Text = ""
        txtSearchPO_NO.Focus()
        grdSearchPO_NO.DataSource = Nothing
    End Sub
    Private Sub btnSelectPO_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPO_NO.Click

        Try
            ' CurrentRowIndex is -1 when no row is current, and then nothing happens.
            If grdSearchPO_NO.CurrentRowIndex <> -1 Then
                Dim dRowSelect As DataRow()
                Dim dtCheckDup As New DataTable
                dtCheckDup = grdSearchPO_NO.DataSource

                ' Finds the row by the value in grid column 0, doubling any single quotes so that
                ' a number such as A'1 becomes the filter literal 'A''1' and does not break the
                ' expression.
                dRowSelect = dtCheckDup.Select("PurchaseOrder_No = '" & grdSearchPO_NO.Item(grdSearchPO_NO.CurrentRowIndex, 0).ToString.Replace("'", "''") & "'")
                If dRowSelect.Length > 0 Then
                    Dim ds As DataSet
                    Dim dt As DataTable

                    Dim frmReciept As LP_frmReceiptItem_LP
                    frmReciept = New LP_frmReceiptItem_LP()

                    frmReciept.objBusiness_User = _objBusiness_User
                    ' The first matching row supplies every value copied onto the receipt form.
                    frmReciept.PurchaseOrder_Index = dRowSelect(0)("PurchaseOrder_Index").ToString
                    frmReciept.txtPO_NO.Text = dRowSelect(0)("PurchaseOrder_No").ToString
                    frmReciept.PO_Ref_DocumentType_Index = dRowSelect(0)("Doc_Ref").ToString
                    frmReciept.PO_Remark = dRowSelect(0)("Remark").ToString
                    frmReciept.PO_No_LP = dRowSelect(0)("PO_No_LP").ToString
                    frmReciept.Supplier_Name = dRowSelect(0)("Supplier_Name").ToString

                    ' Modal, so the code below runs only after the receipt form closes.
                    frmReciept.ShowDialog()

                    ' A non-empty Current_Order_Index left by the receipt form is deleted through
                    ' a new proxy before the form is disposed.
                    If frmReciept.Current_Order_Index <> "" Then
                        ' Delete Order Index
                        Dim obj As New WebReference.Business_Layer
                        obj.Delete_Order_Sharp(_objBusiness_User, frmReciept.Current_Order_Index)
                    End If
                    frmReciept.Dispose()
                    ds = New DataSet
                    dt = New DataTable
                    ' Repeats the KeyPress search with the current text and type to refresh the
                    ' grid; unlike KeyPress, an empty result is bound without an alert.
                    If Me.cboSearchTypePO.SelectedValue = "0010000000056" Then
                        ds = oBL.GetPO_By_PO_LP(_objBusiness_User, txtSearchPO_NO.Text.Trim, Me.cboSearchTypePO.SelectedValue)
                        dt = ds.Tables(0)
                    Else
                        ds = oBL.GetPO_NO(_objBusiness_User, txtSearchPO_NO.Text.Trim, Me.cboSearchTypePO.SelectedValue)
                        dt = ds.Tables(0)
                    End If
                    ' Points the grid's first table style at the new table's name so its column
                    ' layout applies.
                    grdSearchPO_NO.TableStyles(0).MappingName = dt.TableName
                    grdSearchPO_NO.DataSource = dt

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the combo to GetPO_DocType results, showing Description and exposing
    ''' DocumentType_Index as the SelectedValue that picks the search method.
    ''' </summary>
    Public Sub LoadingTypePO()

        Dim oBL As WebReference.Business_Layer
        Dim ds As DataSet
        Try
            ds = New DataSet
            oBL = New WebReference.Business_Layer

            ds = oBL.GetPO_DocType(_objBusiness_User)

            With cboSearchTypePO
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = ds.Tables(0)
            End With

        Catch ex As Exception
            ' Passes any failure back to the caller, which is the Load handler.
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Clears stale results whenever the type changes, since they came from the previous type's
    ''' query.
    ''' </summary>
    Private Sub cboSearchTypePO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchTypePO.SelectedIndexChanged
        Try
            grdSearchPO_NO.DataSource = Nothing
            txtSearchPO_NO.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSearchPO_NO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchPO_NO.KeyPress

        ' Only Enter starts a search; other keys are typed normally.
        If ModFunction.AccessKey(e) = True Then

            Try

                If txtSearchPO_NO.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณากรอกข้อมูลลงในช่องที่กำหนด")
                    txtSearchPO_NO.Text = ""
                    txtSearchPO_NO.Focus()
                    Exit Sub

                ElseIf txtSearchPO_NO.TextLength < 4 Then

                    ' Length is taken from the untrimmed text, so "ab  " (four characters) passes
                    ' this check while the search itself uses "ab".
                    _MsgAlert.ShowMessage("กรุณากรอกข้อมูลให้ครบ 4 ตัว")
                    txtSearchPO_NO.Text = ""
                    txtSearchPO_NO.Focus()
                    Exit Sub

                Else

                    Dim ds As DataSet
                    Dim dt As DataTable

                    ' This constant selects GetPO_By_PO_LP; every other type uses GetPO_NO.
                    If Me.cboSearchTypePO.SelectedValue = "0010000000056" Then
                        ds = oBL.GetPO_By_PO_LP(_objBusiness_User, txtSearchPO_NO.Text.Trim, Me.cboSearchTypePO.SelectedValue)
                        dt = ds.Tables(0)
                    Else
                        ds = oBL.GetPO_NO(_objBusiness_User, txtSearchPO_NO.Text.Trim, Me.cboSearchTypePO.SelectedValue)
                        dt = ds.Tables(0)
                    End If

                    ' With no rows, the text is cleared and the grid keeps whatever it showed
                    ' before.
                    If dt.Rows.Count = 0 Then
                        _MsgAlert.ShowMessage("ไม่พบเลขที่เอกสารในระบบ")
                        txtSearchPO_NO.Text = ""
                        txtSearchPO_NO.Focus()
                        Exit Sub
                    End If
                    grdSearchPO_NO.TableStyles(0).MappingName = dt.TableName
                    grdSearchPO_NO.DataSource = dt
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub
End Class
