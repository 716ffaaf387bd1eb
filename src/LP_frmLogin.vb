Imports System.Text
Imports System.Security.Cryptography
Partial Public Class LP_frmLogin

    Private _Version As String = ""

    ''' <summary>
    ''' Only the Online branches of LoadBranch and btnLogin_Click do any work; in Offline the branch
    ''' list is bound empty and the user table has no rows, so every login attempt ends in the
    ''' invalid-credentials message.
    ''' </summary>
    Dim AppMode As Mode = Mode.Online
    ''' <summary>
    ''' Shared scratch buffer for setPassWD_To_MD5: it first holds the encoded input, then the
    ''' 16-byte digest.
    ''' </summary>
    Dim EncStringBytes() As Byte
    Dim Encoder As New UTF8Encoding()
    Dim MD5Hasher As New MD5CryptoServiceProvider
    ''' <summary>
    ''' Used by btnLogin_Click for SelectDB, CheckUser and Audit; LoadBranch creates its own
    ''' instance instead.
    ''' </summary>
    Dim objBusiness_Layer As New WebReference.Business_Layer
    ''' <summary>
    ''' One session object for the life of the form; each successful login overwrites its fields and
    ''' hands the same instance to the menu form.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Private _MsgAlert As New LP_frmMsgAlert

#Region "Propeties"
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
#End Region

#Region "สำหรับเข้ารหัส"

    ''' <summary>
    ''' Returns the MD5 digest of the UTF-8 bytes of the text as uppercase hex without separators,
    ''' because BitConverter gives 16 bytes as 47 characters like "A1-B2-…" and removing the dashes
    ''' leaves 32; RandomString is empty, so the text is hashed unchanged, and the result goes to
    ''' CheckUser in place of the plain password.
    ''' </summary>
    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Try
            Dim TempString As String
            Dim SourceString As String
            Dim r As New System.Random
            Dim RandomString As String = ""
            Dim SendString As String
            SourceString = EncString
            SendString = SourceString & RandomString
            EncStringBytes = Encoder.GetBytes(SendString)

            'MD5 
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)
            TempString = BitConverter.ToString(EncStringBytes)
            TempString = TempString.Replace("-", Nothing)
            Return TempString
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Load"

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Branches are bound before focus moves to the user name, so the combo box is filled when
        ' typing starts.
        LoadBranch()
        txtUserName.Focus()

    End Sub

    ''' <summary>
    ''' Binds the combo box to the branch table, which btnLogin_Click later reads back through
    ''' DataSource to find Mobile_Version by SelectedIndex, so the table must keep that column and
    ''' stay in the same row order as the list.
    ''' </summary>
    Private Sub LoadBranch()
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim dt_Branch As New DataTable
            Dim dsDataSet As New DataSet
            Dim dsDataSet_SqlCe As New DataSet

            Select Case Me.AppMode

                Case Mode.Offline

                Case Mode.Online

                    Dim Ws As New WebReference.Business_Layer
                    dsDataSet = Ws.LoadBranch
                    dt_Branch = dsDataSet.Tables(0)

            End Select

            With cboDepartment

                .ValueMember = "Branch_Id"
                .DisplayMember = "Branch_Name"
                .DataSource = dt_Branch
            End With

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' On failure the combo box stays unbound, so a later login hits a null SelectedValue
            ' and lands in btnLogin_Click's own error message.
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")

        End Try
    End Sub


    Private Sub LoadDataIntoSqlCe(ByVal DataSetSource As DataSet, ByVal TableDestinationCe As String, ByVal TableDestinationDeleteCe As String, _
  ByVal DataBaseName As String)


    End Sub

#End Region

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click


        Try

            Dim dt As New DataTable
            Dim ds_User As New DataSet
            Dim connectionStr As String = ""

            ' The password is trimmed before hashing but the user name is sent as typed.
            Dim PassWD As String = setPassWD_To_MD5(txtPassword.Text.Trim)
            Select Case Me.AppMode

                Case Mode.Online
                    ' The database string comes from the selected branch and is only stored in the
                    ' session; CheckUser is not given the branch.
                    connectionStr = objBusiness_Layer.SelectDB(cboDepartment.SelectedValue.ToString)
                    ds_User = objBusiness_Layer.CheckUser(txtUserName.Text, PassWD)
                    dt = ds_User.Tables(0)
            End Select


            ' Exactly one matching row counts as success; zero rows or several rows both give the
            ' invalid user name or password message.
            If dt.Rows.Count = 1 Then
                Dim dt_haveversion As New DataTable
                dt_haveversion = cboDepartment.DataSource

                Dim appversion As String = dt_haveversion.Rows(cboDepartment.SelectedIndex).Item("Mobile_Version")

                ' The version is checked only after the credentials pass; a mismatch shows the
                ' required version and closes the login form without building a session.
                If lblVersion.Text.Trim <> appversion Then

                    _MsgAlert.ShowMessage("กรุณาทำการ Update เป็น Version " & appversion)
                    Me.Close()
                    Exit Sub

                End If

                With _objBusiness_User
                    .Branch_ID = cboDepartment.SelectedValue.ToString
                    .ConnectionStr = connectionStr
                    .Userindex = dt.Rows(0)("user_index")
                    .Username = dt.Rows(0)("userName")
                    .UserFullName = dt.Rows(0)("userFullName")


                    ' Null columns fall back to "00000" for the index fields and 0 for Status_id,
                    ' so the session never holds DBNull.
                    If IsDBNull(dt.Rows(0)("group_index")) = True Then
                        .Group_index = "00000"
                    Else
                        .Group_index = dt.Rows(0)("group_index")
                    End If

                    If IsDBNull(dt.Rows(0)("group_index")) Then
                        .GroupUser_Index = "00000"

                    Else
                        .GroupUser_Index = dt.Rows(0)("group_index")
                    End If

                    If IsDBNull(dt.Rows(0)("status_id")) Then
                        .Status_id = 0

                    Else

                        .Status_id = dt.Rows(0)("status_id")
                    End If

                    If IsDBNull(dt.Rows(0)("Department_Index")) Then

                        .Department_Index = "00000"


                    Else
                        .Department_Index = dt.Rows(0)("Department_Index")
                    End If


                    .Host_Name = System.Net.Dns.GetHostName()
                End With

                Dim ipEnr As System.Net.IPHostEntry = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName())
                ' Host_IP is the first address the host name resolves to.
                _objBusiness_User.Host_IP = New System.Net.IPAddress(ipEnr.AddressList(0).Address).ToString


                ' The login is audited with action code 1 once the session is complete and before
                ' the menu opens.
                objBusiness_Layer.Audit(_objBusiness_User, 1, "", "", "")       ' Audit

                Dim frm As New LP_frmMenu

                frm.objBusiness_User = Me._objBusiness_User
                frm.Text = Me.Text
                ' Fields are cleared before the menu opens; ShowDialog blocks until the menu
                ' closes, after which the form is disposed and the login screen is ready for the
                ' next user.
                Me.txtUserName.Text = ""
                Me.txtPassword.Text = ""
                frm.ShowDialog()
                frm.Dispose()
                txtUserName.Focus()

            Else
                _MsgAlert.ShowMessage("User Name หรือ รหัสผ่านไม่ถูกต้อง")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        Try
            If cboDepartment.SelectedValue Is Nothing Then
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub
#Region " Access Key "
    Private Sub txtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        If AccessKey(e) = True Then
            txtPassword.Focus()
        End If
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If AccessKey(e) = True Then
            ' Enter in the password box runs the same login path as the button.
            Call btnLogin_Click(sender, e)
        End If
    End Sub
#End Region

    Public Enum Mode As Integer
        Online = 0
        Offline = 1
    End Enum

End Class
