''' <summary>
''' Holds a scanned barcode and splits it into a model code and serial number using a table of
''' position layouts. A caller sets Barcode, then calls Split_Barcode. Each layout row whose
''' extracted model equals its Description, and passes the remote business-layer check with the
''' constructor's session, supplies the result written to Model and Serial_No.
''' </summary>
Public Class Barcode_Sharp

#Region " Variables  "

    Private _objBusiness_User As New WebReference.Session
    Private _Barcode As String = ""
    Private _Model As String = ""
    Private _Serial_No As String = ""

#End Region

#Region " Properties  "

    Public Property Barcode() As String
        Get
            Return _Barcode
        End Get
        Set(ByVal Value As String)
            _Barcode = Value
        End Set
    End Property

    Public Property Model() As String
        Get
            Return _Model
        End Get
        Set(ByVal Value As String)
            _Model = Value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal Value As String)
            _Serial_No = Value
        End Set
    End Property

#End Region

#Region " Constructor "

    Public Sub New(ByVal pBusiness_User As WebReference.Session)
        _objBusiness_User = pBusiness_User
    End Sub

#End Region

#Region "Implement "

    ''' <summary>
    ''' Returns True only when at least one layout row matched. If several match, the last one wins,
    ''' because s_Model and s_Serial_No are overwritten on each match.
    ''' </summary>
    Public Function Split_Barcode(ByVal podtBarcode_Sharp As DataTable) As Boolean
        Try
            If Me.Barcode.Trim = "" Then Return False
            Dim objBL As New WebReference.Business_Layer
            Dim i_Start_Model As Integer = 0
            Dim i_End_Model As Integer = 0
            Dim i_Start_Serial_No As Integer = 0
            Dim i_End_Serial_No As Integer = 0
            Dim i_Value As Integer = 0
            Dim s_Model As String = ""
            Dim s_Serial_No As String = ""
            For Each drRow As DataRow In podtBarcode_Sharp.Rows
                ' Position columns are read as text and implicitly converted to Integer, so a
                ' non-numeric value raises an exception, which is rethrown.
                i_Start_Model = drRow("Start_Model").ToString()
                i_End_Model = drRow("End_Model").ToString()
                ' Rows whose end position lies beyond the barcode are skipped, which keeps the
                ' Substring calls below within range.
                If Me.Barcode.Length < i_End_Model Then Continue For
                i_Start_Serial_No = drRow("Start_Serial_No").ToString()
                i_End_Serial_No = drRow("End_Serial_No").ToString()
                If Me.Barcode.Length < i_End_Serial_No Then Continue For
                ' Positions are 1-based and inclusive: Start_Model 1 and End_Model 5 on
                ' "AB123X..." give "AB123".
                Me.Model = Me.Barcode.Substring(i_Start_Model - 1, i_End_Model - i_Start_Model + 1)
                'check model tu dong. (KI dau tien la ki thu nhat)
                If Me.Model = Me.Model.Replace("-", "") Then
                    ' A model without a hyphen gets one after its second character, so "AB123"
                    ' becomes "AB-123". This needs at least two characters.
                    Me.Model = Me.Model(0) + Me.Model(1) + "-" + Me.Model.Substring(2, Me.Model.Length - 2)
                End If
                If Me.Model.ToUpper = drRow("Description").ToString.ToUpper Then
                    If objBL.Check_Model_Sharp_By_SKU_ID(_objBusiness_User, Me.Model) Then
                        Me.Serial_No = Me.Barcode.Substring(i_Start_Serial_No - 1, i_End_Serial_No - i_Start_Serial_No + 1)
                        s_Model = Me.Model
                        s_Serial_No = Me.Serial_No
                    End If
                End If
            Next
            ' Later non-matching rows may have overwritten Model, so the values saved at the last
            ' match are restored here.
            If s_Model.Trim <> "" Then
                Me.Model = s_Model
                Me.Serial_No = s_Serial_No
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
