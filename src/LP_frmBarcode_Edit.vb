''' <summary>
''' A Windows form that creates or edits one barcode layout, meaning the character positions where
''' the model and the serial number sit inside a scanned barcode, and lets the user try a sample
''' barcode against it. The caller sets Barcode_Index and the field properties before showing the
''' form, and a nonzero index puts the form in edit mode. On load, the saved layouts are fetched
''' from the web service into _Current_Barcode_Sharp for later tests. Save runs CheckingData first,
''' then inserts or updates through WebReference.Business_Layer. The test path tries the saved
''' layouts first and falls back to slicing the sample with the positions typed on screen.
''' </summary>
Public Class LP_frmBarcode_Edit
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm

    Private _objBusiness_User As New WebReference.Session
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property

    Private _Barcode_Index As Integer = 0
    Public Property Barcode_Index() As Integer
        Get
            Return _Barcode_Index
        End Get
        Set(ByVal value As Integer)
            _Barcode_Index = value
        End Set
    End Property

    Private _Description As String = ""
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Private _Start_Model As Integer = 0
    Public Property Start_Model() As Integer
        Get
            Return _Start_Model
        End Get
        Set(ByVal value As Integer)
            _Start_Model = value
        End Set
    End Property

    Private _End_Model As Integer = 0
    Public Property End_Model() As Integer
        Get
            Return _End_Model
        End Get
        Set(ByVal value As Integer)
            _End_Model = value
        End Set
    End Property

    Private _Start_Serial_No As Integer = 0
    Public Property Start_Serial_No() As Integer
        Get
            Return _Start_Serial_No
        End Get
        Set(ByVal value As Integer)
            _Start_Serial_No = value
        End Set
    End Property

    Private _End_Serial_No As Integer = 0
    Public Property End_Serial_No() As Integer
        Get
            Return _End_Serial_No
        End Get
        Set(ByVal value As Integer)
            _End_Serial_No = value
        End Set
    End Property

    ''' <summary>
    ''' Holds every saved layout, fetched with an empty filter, and is filled only on Load. Layouts
    ''' saved while the form is open are not in it until the form is opened again.
    ''' </summary>
    Private _Current_Barcode_Sharp As New DataTable



    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub Barcode_Sharp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An index of 0 means a new layout, so the boxes keep their designer defaults. Otherwise
        ' the integer properties are shown as text through implicit conversion.
        If Barcode_Index <> 0 Then
            txtDescription.Text = Description
            txtStart_Model.Text = Start_Model
            txtEnd_Model.Text = End_Model
            txtStart_Serial_No.Text = Start_Serial_No
            txtEnd_Serial_No.Text = End_Serial_No

        End If
        ' Runs after the boxes are filled. Any exception it rethrows surfaces from the Load
        ' handler.
        Call Load_Barcode_Sharp()
        txtDescription.Focus()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' CheckingData can change Barcode_Index from 0 to an existing record's index. When
            ' that happens, the branch below updates that record instead of inserting a duplicate
            ' description.
            If CheckingData() Then
                Dim I_ServiceRef As New WebReference.Business_Layer
                If Barcode_Index = 0 Then
                    ' The insert returns the new record's index. A return of 0 is treated as
                    ' failure, and it also leaves the form in insert mode for the next attempt.
                    Barcode_Index = I_ServiceRef.Insert_Barcode_Sharp(objBusiness_User, txtDescription.Text.Trim, txtStart_Model.Text.Trim, txtEnd_Model.Text.Trim, txtStart_Serial_No.Text.Trim, txtEnd_Serial_No.Text.Trim)
                    If Barcode_Index = 0 Then
                        Cursor.Current = System.Windows.Forms.Cursors.Default
                        _MsgAlert.ShowMessage("ไม่สามารถบันทึกข้อมูลได้")
                    Else
                        Cursor.Current = System.Windows.Forms.Cursors.Default
                        _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                        ' After a successful save, focus moves to the sample box so the user can
                        ' test the layout right away.
                        txtBarcode_Samble.Focus()
                    End If
                Else
                    ' The update returns a Boolean instead of an index, so success is judged
                    ' differently from the insert path.
                    If I_ServiceRef.Update_Barcode_Sharp(objBusiness_User, Barcode_Index, txtDescription.Text.Trim, txtStart_Model.Text.Trim, txtEnd_Model.Text.Trim, txtStart_Serial_No.Text.Trim, txtEnd_Serial_No.Text.Trim) Then
                        Cursor.Current = System.Windows.Forms.Cursors.Default
                        _MsgAlert.ShowMessage("บันทึกข้อมูลเรียบร้อย")
                        txtBarcode_Samble.Focus()
                    Else
                        Cursor.Current = System.Windows.Forms.Cursors.Default
                        _MsgAlert.ShowMessage("ไม่สามารถบันทึกข้อมูลได้")
                    End If
                End If
            End If
            Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Exceptions rethrown by CheckingData or the service calls end up here. The Finally
            ' block still resets the cursor.
            MsgBox(ex.Message)
            Exit Sub
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, showing an alert and focusing the
    ''' offending box. All four position boxes must pass IsNumeric, the description must match an
    ''' existing SKU, and the method may adopt an existing record's index as a side effect.
    ''' </summary>
    Private Function CheckingData() As Boolean
        Try
            If txtDescription.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ชื่อรหัส")
                txtDescription.Focus()
                Return False
            End If
            If Not IsNumeric(txtStart_Model.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งเริ่มต้นของ Model เป็นตัวเลขเท่านั้น")
                txtStart_Model.Focus()
                Return False
            End If
            If txtStart_Model.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งเริ่มต้นของ Model")
                txtStart_Model.Focus()
                Return False
            End If
            If Not IsNumeric(txtEnd_Model.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งสุดท้ายของ Model เป็นตัวเลขเท่านั้น")
                txtEnd_Model.Focus()
                Return False
            End If
            If txtEnd_Model.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งสุดท้ายของ Model")
                txtEnd_Model.Focus()
                Return False
            End If

            If Not IsNumeric(txtStart_Serial_No.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งเริ่มต้นของ S/N เป็นตัวเลขเท่านั้น")
                txtStart_Serial_No.Focus()
                Return False
            End If
            If txtStart_Serial_No.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งเริ่มต้นของ S/N")
                txtStart_Serial_No.Focus()
                Return False
            End If
            If Not IsNumeric(txtEnd_Serial_No.Text) Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งสุดท้ายของ S/N เป็นตัวเลขเท่านั้น")
                txtEnd_Serial_No.Focus()
                Return False
            End If
            If txtEnd_Serial_No.Text.Trim = "" Then
                _MsgAlert.ShowMessage("กรุณาป้อนข้อมูล ตำแหน่งสุดท้ายของ S/N")
                txtEnd_Serial_No.Focus()
                Return False
            End If
            Dim I_ServiceRef As New WebReference.Business_Layer
            Dim iDs As New DataSet
            Dim iDt As New DataTable

            ' The raw description is sent as the SKU lookup key. If the first returned table has
            ' no rows, the description is rejected as an unknown model.
            iDs = I_ServiceRef.GetSKU_By_SKU_ID_Sharp(objBusiness_User, txtDescription.Text)
            iDt = iDs.Tables(0)
            If iDt.Rows.Count = 0 Then
                _MsgAlert.ShowMessage("ไม่พบ Model นี้ในระบบ กรุณาป้อนใหม่อีกครั้ง")
                txtDescription.Focus()
                Return False
            End If

            iDs = New DataSet
            iDt = New DataTable
            ' Single quotes are doubled before the text goes into the filter clause. For example,
            ' O'Neil becomes O''Neil, so the quote stays inside the string literal.
            iDs = I_ServiceRef.GetDataBarcode_Sharp(objBusiness_User, " AND Description = '" & txtDescription.Text.Replace("'", "''").Trim & "'")
            iDt = iDs.Tables(0)
            ' The index is adopted only in insert mode. An edit that already has an index keeps it
            ' even if another record shares the description.
            If iDt.Rows.Count > 0 AndAlso Barcode_Index = 0 Then
                Barcode_Index = CInt(iDt.Rows(0)("Barcode_Index").ToString)
            End If
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This handler and the four after it form a chain: description, start model, end model, start
    ''' serial, end serial, then save. Each step fires only when AccessKey accepts the pressed key.
    ''' </summary>
    Private Sub txtDescription_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescription.KeyPress
        If AccessKey(e) = True Then
            txtStart_Model.Focus()
        End If
    End Sub

    Private Sub txtStart_Model_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStart_Model.KeyPress
        If AccessKey(e) = True Then
            txtEnd_Model.Focus()
        End If
    End Sub

    Private Sub txtEnd_Model_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEnd_Model.KeyPress
        If AccessKey(e) = True Then
            txtStart_Serial_No.Focus()
        End If
    End Sub

    Private Sub txtStart_Serial_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStart_Serial_No.KeyPress
        If AccessKey(e) = True Then
            txtEnd_Serial_No.Focus()
        End If
    End Sub

    Private Sub txtEnd_Serial_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEnd_Serial_No.KeyPress
        If AccessKey(e) = True Then
            ' Calls the save handler directly, so pressing the accepted key in the last box
            ' behaves like clicking Save.
            btnSave_Click(sender, New System.EventArgs())
        End If
    End Sub
    Private Sub txtBarcode_Samble_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBarcode_Samble.KeyPress
        Try
            If AccessKey(e) = True Then
                ' Test_Barcode rethrows its errors, so this Try is what turns a failed test into a
                ' message box.
                Call Test_Barcode()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        Try
            Call Test_Barcode()


        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub Load_Barcode_Sharp()
        Try
            Dim I_BusinessRef As New WebReference.Business_Layer
            Dim I_Dataset As New DataSet
            ' An empty filter asks the service for every barcode layout. Only the first table of
            ' the returned DataSet is kept.
            I_Dataset = I_BusinessRef.GetDataBarcode_Sharp(_objBusiness_User, "")
            _Current_Barcode_Sharp = I_Dataset.Tables(0)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Splits the sample barcode into model and serial number. It first tries the saved layouts
    ''' through Barcode_Sharp.Split_Barcode, and if none of them accepts the barcode, it slices the
    ''' sample using the 1-based positions typed in the boxes.
    ''' </summary>
    Private Sub Test_Barcode()
        Try
            Dim iObj As New Barcode_Sharp(objBusiness_User)


            With Me
                If txtBarcode_Samble.Text.Trim = "" Then
                    _MsgAlert.ShowMessage("กรุณาป้อนรหัส Barcode")
                    Exit Sub
                End If
                With iObj
                    .Barcode = txtBarcode_Samble.Text.Trim
                    ' Split_Barcode receives the table loaded at form load. On success, the Model
                    ' and Serial_No it produces are shown as they are.
                    If .Split_Barcode(_Current_Barcode_Sharp) Then
                        txtModel_Samble.Text = .Model
                        txtSN_Samble.Text = .Serial_No
                    Else
                        ' Positions are 1-based and inclusive, so start becomes start − 1 and
                        ' length becomes end − start + 1. For example, Start_Model 3 and End_Model
                        ' 8 give Substring(2, 6), which is characters 3 to 8. If the barcode is
                        ' too short, Substring throws and the caller shows the message.
                        txtModel_Samble.Text = txtBarcode_Samble.Text.Substring(CType(txtStart_Model.Text, Double) - 1, CInt(txtEnd_Model.Text) - CInt(txtStart_Model.Text) + 1)
                        txtSN_Samble.Text = txtBarcode_Samble.Text.Substring(CType(txtStart_Serial_No.Text, Double) - 1, CInt(txtEnd_Serial_No.Text) - CInt(txtStart_Serial_No.Text) + 1)
                        ' The comparison is true only when the model contains no dash.
                        If txtModel_Samble.Text = txtModel_Samble.Text.Replace("-", "") Then
                            ' Inserts a dash after the first two characters, so AB1234 becomes
                            ' AB-1234. This needs a model of at least two characters, or the
                            ' indexing throws.
                            txtModel_Samble.Text = CStr(txtModel_Samble.Text(0)) & CStr(txtModel_Samble.Text(1)) & "-" & txtModel_Samble.Text.Substring(2, txtModel_Samble.Text.Length - 2)
                        End If
                    End If
                End With

            End With


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Appends a dash to the description and moves the caret to the end, so the user can keep
    ''' typing after it.
    ''' </summary>
    Private Sub btnDash_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtDescription.Text += "-"
        txtDescription.SelectionStart = txtDescription.Text.Length
        txtDescription.Focus()

    End Sub


End Class
