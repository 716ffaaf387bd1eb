' A form that loads SKUs matching a location alias and barcode from the business layer into a grid
' and lets the user pick one row. The caller fills objBusiness_User, Location_Alias and Barcode
' before the form loads, because the Load handler reads them through LoadingSKU. Pressing Select
' runs SelectSku, which writes the chosen row's Barcode1 back into Barcode and hides the form. The
' helpers rethrow their errors, and the event handlers show them in a message box.
Imports WMS_Mobile_Ixlanor.WebReference
Public Class LP_frmAdjust_Sku_By_Location
    
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    Dim _oBL As New Business_Layer
    Private _objBusiness_User As New WebReference.Session
    Private _Location_Alias As String = ""
    ''' <summary>
    ''' Holds the search barcode passed to GetLoadingSku and is then overwritten with the selected
    ''' row's Barcode1.
    ''' </summary>
    Private _strBarcode As String = ""
    Private _Sku_Index As String = ""
    Private _Sku_Id As String = ""
    Private _Sku_Name As String = ""


    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal value As WebReference.Session)
            _objBusiness_User = value
        End Set
    End Property
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property

    Public Property Barcode() As String
        Get
            Return _strBarcode
        End Get
        Set(ByVal value As String)
            _strBarcode = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    Public Property Sku_Id() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal value As String)
            _Sku_Id = value
        End Set
    End Property
    Public Property Sku_Name() As String
        Get
            Return _Sku_Name
        End Get
        Set(ByVal value As String)
            _Sku_Name = value
        End Set
    End Property
    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       

    End Sub

    ''' <summary>
    ''' Load fires before the form is first shown, so the properties set before that point decide
    ''' which SKUs appear.
    ''' </summary>
    Private Sub LP_frmAdjust_Sku_By_Location_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '' *** Load SKU
            LoadingSKU()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            '' *** Select SKU
            SelectSku()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub SelectSku()
        Try
            Dim dt As New DataTable             '' Declare DataTable
            Dim dr As DataRow
            ' If LoadingSKU found no rows, the grid was never bound, so dt is Nothing and Select
            ' does nothing while the form stays open.
            dt = grdSku.DataSource              '' Set DataTable Equal Datagrid datasource

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then

            Else
                ' Reads the table row at the grid's current index, so a cursor on grid row 2 reads
                ' dt.Rows(2).
                dr = dt.Rows(grdSku.CurrentRowIndex)
                _strBarcode = dr("Barcode1").ToString
                dr = Nothing

                ' Hiding rather than closing keeps the instance, and its Barcode value, available.
                Me.Visible = False
            End If

        Catch ex As Exception

            Throw ex
        End Try
    End Sub


    Private Sub LoadingSKU()
        Try
            Dim dt As New DataTable     '' Declare Datatable
            Dim ds As New DataSet       '' Declare DataSet
            ds = _oBL.GetLoadingSku(_objBusiness_User, _Location_Alias, _strBarcode)
            ' Only the first table of the returned DataSet is used.
            dt = ds.Tables(0)           '' Set Datatable Equal DataSet

            '' Check DataTable.
            If dt.Rows.Count > 0 Then
                ' The first TableStyle's column layout applies only when its MappingName equals
                ' the bound table's name.
                grdSku.TableStyles.Item(0).MappingName = dt.TableName   '' Set DataGrid Tablestyle Equal Datatable
                grdSku.DataSource = dt                                  '' Set DataGrid Datasource Equal Datatable
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
