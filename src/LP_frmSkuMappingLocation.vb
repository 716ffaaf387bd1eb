' Shows the SKUs that the business layer returns for a location alias and barcode, which the
' caller sets through the properties before the form loads, and lets the user pick one. Loading
' fills the grid. Clicking select copies the chosen row's values into the same fields and hides
' the form, so the caller reads the result back through the properties. Errors in either step are
' rethrown to the event handler and shown in a message box.
Partial Public Class LP_frmSkuMappingLocation

    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm

    Dim _oBL As New WebReference.Business_Layer

    Dim _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' LoadingSKU reads the location alias and barcode, so the caller must set them before the form
    ''' loads.
    ''' </summary>
    Dim _Location_Alias As String = ""
    ''' <summary>
    ''' Holds the search input at first and is overwritten with the selected row's Barcode1 value
    ''' once a row is picked.
    ''' </summary>
    Dim _Barcode As String = ""
    Dim _Sku_Index As String = ""
    Dim _Sku_Id As String = ""
    Dim _Sku_Name As String = ""
    Dim _Package_Name As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Propertys"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal Value As String)
            _Location_Alias = Value
        End Set
    End Property
    Public Property Barcode() As String
        Get
            Return _Barcode
        End Get
        Set(ByVal Value As String)
            _Barcode = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Public Property Sku_Id() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal Value As String)
            _Sku_Id = Value
        End Set
    End Property

    Public Property Sku_Name() As String
        Get
            Return _Sku_Name
        End Get
        Set(ByVal Value As String)
            _Sku_Name = Value
        End Set
    End Property

    Public Property Package_Name() As String
        Get
            Return _Package_Name
        End Get
        Set(ByVal Value As String)
            _Package_Name = Value
        End Set
    End Property
#End Region
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LP_frmSkuMappingLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Errors here, including a result with no tables, are shown in a message box, and the
            ' form still opens with an empty grid.
            Call LoadingSKU()

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

#Region "Function "

    Private Sub SelectSku()
        Dim dt As DataTable
        Try
            dt = New DataTable
            ' This replaces the new table with the grid's source, which is Nothing when loading
            ' bound no rows; in that case the method exits and the output fields keep their
            ' earlier values.
            dt = grdSku.DataSource
            Dim dr As DataRow
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' The grid's current row index selects the row whose columns become the output values.
            dr = dt.Rows(CInt(grdSku.CurrentRowIndex))

            _Sku_Name = (dr.Item("sku_Name")).ToString
            _Sku_Id = (dr.Item("Sku_Id")).ToString
            _Sku_Index = (dr.Item("Sku_Index")).ToString
            _Barcode = (dr.Item("Barcode1")).ToString
            _Package_Name = (dr.Item("Package_Des")).ToString
            dr = Nothing

            ' Hiding rather than closing leaves the selected values in this form's fields for the
            ' caller to read.
            Me.Visible = False
        Catch ex As Exception

            Throw ex

        End Try
    End Sub
    Private Sub LoadingSKU()
        Try
            Dim dt As New DataTable
            Dim ds As New DataSet
            ' The first table of the returned set drives the grid.
            ds = _oBL.GetLoadingSku(_objBusiness_User, _Location_Alias, _Barcode)
            dt = ds.Tables(0)
            ' With no rows the grid stays unbound, so SelectSku later exits without choosing
            ' a row.
            If dt.Rows.Count > 0 Then
                ' The grid's first table style is pointed at the table's name so that its column
                ' layout applies to the bound data.
                grdSku.TableStyles(0).MappingName = dt.TableName
                grdSku.DataSource = dt
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

    Private Sub btnSelect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' Exceptions rethrown by SelectSku are shown here, and the form stays visible.
            Call SelectSku()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

End Class
