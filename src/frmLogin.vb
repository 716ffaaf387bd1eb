Imports WMS_Mobile_Ixlanor.WebReference
Imports System.Text
Imports System.Security.Cryptography
''' <summary>
''' Lets a user pick a branch, type credentials and, once checked, opens the main menu. On load, the
''' branch combo is bound to the first table the business layer returns for branches. On login, the
''' password is trimmed and hashed, then the business layer is asked for the selected branch's
''' connection string and for matching user rows. If exactly one row matches and the running
''' assembly version equals the branch's Mobile_Version, the shared session object is filled, an
''' audit call is made, and frmMenu is shown modally with that same session instance.
''' </summary>
Public Class frmLogin
    Dim _Version As String = ""
    Dim EncStringBytes() As Byte
    Dim Encoder As New UTF8Encoding()
    Dim MD5Hasher As New MD5CryptoServiceProvider()
    Dim _oBL As New WebReference.Business_Layer

    Private _objBusiness_User As New Session()
    Public Property objBusiness_User() As Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As Session)
            _objBusiness_User = Value
        End Set
    End Property

    ''' <summary>
    ''' Hashes the UTF-8 bytes with MD5 and returns uppercase hex with no separators: BitConverter
    ''' gives text such as "0A-1B-FF", and removing the hyphens leaves "0A1BFF", so a 16-byte hash
    ''' always yields 32 characters. The bytes are kept in the form-level EncStringBytes field.
    ''' </summary>
    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Try
            Dim strMD5 As String
            Dim Rnd As New Random()
            Dim _strRnd As String = ""
            EncStringBytes = Encoder.GetBytes(EncString & _strRnd)
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)
            strMD5 = BitConverter.ToString(EncStringBytes)
            strMD5 = strMD5.Replace("-", Nothing)
            Return strMD5
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        lblVersion.Text = MyAssembly.GetName().Version.ToString()
        LoadBranch()
        txtUserName.Focus()
        btnLogin.Focus()
    End Sub

    ''' <summary>
    ''' Branch_Id becomes SelectedValue, which login uses for SelectDB and Branch_ID. The DataTable
    ''' itself is kept as DataSource because login reads it back by SelectedIndex. On failure the
    ''' cursor is reset, the full exception text is shown and the combo stays unbound.
    ''' </summary>
    Private Sub LoadBranch()
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim _oDT_BranchData As New DataTable
            Dim _oDS_Branch As New DataSet
            Dim _oDS_Result As New DataSet
            _oDS_Branch = _oBL.LoadBranch
            _oDT_BranchData = _oDS_Branch.Tables(0)
            cboDepartment.ValueMember = "Branch_Id"
            cboDepartment.DisplayMember = "Branch_Name"
            cboDepartment.DataSource = _oDT_BranchData
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            Dim _oDT_UserData As New DataTable
            Dim _oDS_User As New DataSet
            Dim _constr As String = ""
            Dim _passwd As String = setPassWD_To_MD5(txtPassword.Text.Trim)
            ' The connection string is fetched before the credential check but is stored in the
            ' session only when the login succeeds.
            _constr = _oBL.SelectDB(cboDepartment.SelectedValue.ToString)
            _oDS_User = _oBL.CheckUser(txtUserName.Text, _passwd)
            _oDT_UserData = _oDS_User.Tables(0)
            ' Only exactly one matching row logs in. Zero rows or several rows both show the
            ' invalid-credentials message.
            If _oDT_UserData.Rows.Count = 1 Then
                Dim _oDT_BranchInfo As New DataTable

                Dim _VersionMobile As String
                _oDT_BranchInfo = cboDepartment.DataSource
                ' SelectedIndex works as a row index only because the combo is bound straight to
                ' this table in its own row order.
                _VersionMobile = _oDT_BranchInfo.Rows(cboDepartment.SelectedIndex).Item("Mobile_Version")
                ' A version mismatch shows the required version and closes the login form without
                ' filling the session.
                If lblVersion.Text.Trim <> _VersionMobile Then
                    MsgBox("กรุณาทำการ Update เป็น Version " + _VersionMobile)
                    Me.Close()
                    Exit Sub
                End If

                With _objBusiness_User
                    .Branch_ID = (cboDepartment.SelectedValue.ToString)
                    .ConnectionStr = _constr
                    .Userindex = _oDT_UserData.Rows(0).Item("user_index")
                    .Username = _oDT_UserData.Rows(0).Item("userName")
                    .UserFullName = _oDT_UserData.Rows(0).Item("userFullName")
                    ' Null columns fall back to "00000", or to 0 for status, so the session never
                    ' holds DBNull.
                    If IsDBNull(_oDT_UserData.Rows(0).Item("group_index")) Then
                        .Group_index = "00000"
                    Else
                        .Group_index = _oDT_UserData.Rows(0).Item("group_index")
                    End If

                    If IsDBNull(_oDT_UserData.Rows(0).Item("group_index")) Then
                        .GroupUser_Index = "00000"
                    Else
                        .GroupUser_Index = _oDT_UserData.Rows(0).Item("group_index")
                    End If

                    If IsDBNull(_oDT_UserData.Rows(0).Item("status_id")) Then
                        .Status_id = 0
                    Else
                        .Status_id = _oDT_UserData.Rows(0).Item("status_id")
                    End If
                    If IsDBNull(_oDT_UserData.Rows(0).Item("Department_Index")) Then
                        .Department_Index = "00000"
                    Else
                        .Department_Index = _oDT_UserData.Rows(0).Item("Department_Index")
                    End If

                    .Host_Name = System.Net.Dns.GetHostName()
                End With

                ' The IP comes from the first entry of the host's address list. A host with no
                ' addresses would raise an error, which the catch below reports.
                Dim oHost As Net.IPHostEntry = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName)
                _objBusiness_User.Host_IP = New System.Net.IPAddress(oHost.AddressList(0).Address).ToString
                oHost = Nothing
                ' Auditing runs only after every session field, including host name and IP, has
                ' been set.
                _oBL.Audit(_objBusiness_User, 1, "", "", "")
                Dim _frmMenu As New frmMenu
                _frmMenu.objBusiness_User = _objBusiness_User
                _frmMenu.Text = Me.Text
                ' Credentials are cleared before the modal menu opens, so when the menu closes the
                ' form is ready for the next login.
                Me.txtUserName.Text = ""
                Me.txtPassword.Text = ""
                _frmMenu.ShowDialog()
                _frmMenu.Dispose()
                Me.txtUserName.Focus()
            Else
                MsgBox("User Name หรือ รหัสผ่านไม่ถูกต้อง")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        Try
            ' Leaves early when nothing is selected. Otherwise the handler does nothing.
            If cboDepartment.SelectedValue Is Nothing Then Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, "WMS Mobile")
        End Try
    End Sub
    Private Sub txtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        ' When AccessKey accepts the key, focus moves on to the password box.
        If AccessKey(e) Then
            txtPassword.Focus()
        End If
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If AccessKey(e) Then
            ' Calls the login handler directly, passing the KeyPress arguments as its EventArgs.
            btnLogin_Click(sender, e)
        End If
    End Sub

End Class
