''' <summary>
''' Prompts for the current session user's password and records in passwordistrue whether it
''' matched. The caller must set objBusiness_User, and optionally Group, Isadmin and isSupper_Admin,
''' before the form loads, because the Load handler reads them and may close the form at once. On
''' submit, the trimmed entry is hashed by setPassWD_To_MD5 and checked against the session username
''' through CheckUser. The caller reads passwordistrue once the form has closed.
''' </summary>
Public Class LP_frmPopupEnterPassword
    Private EncStringBytes() As Byte

    '/*******************************************************************************/
    'In the declaration section of your form or module       
    '/*******************************************************************************/
    Dim Encoder As New System.Text.UTF8Encoding
    Dim MD5Hasher As New System.Security.Cryptography.MD5CryptoServiceProvider
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private objBusiness_Layer As New WebReference.Business_Layer
    Private _objBusiness_User As New WebReference.Session

    ''' <summary>
    ''' Group a user must belong to; the non-super-admin check also always accepts this default
    ''' value.
    ''' </summary>
    Private _Group As String = "0010000000000"
    Private _isAdmin As Boolean = True
    Private _isSupper_Admin As Boolean = False
    ''' <summary>
    ''' Set only by the submit handler, so it keeps its prior value (False by default) after Exit, a
    ''' close on load, or an exception.
    ''' </summary>
    Private _PasswordIsTrue As Boolean = False
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property Group() As String
        Get
            Return _Group
        End Get
        Set(ByVal Value As String)
            _Group = Value
        End Set
    End Property
    Public Property Isadmin() As Boolean
        Get
            Return _isAdmin
        End Get
        Set(ByVal Value As Boolean)
            _isAdmin = Value
        End Set
    End Property
    Public Property isSupper_Admin() As Boolean
        Get
            Return _isSupper_Admin
        End Get
        Set(ByVal Value As Boolean)
            _isSupper_Admin = Value
        End Set
    End Property
    Public Property passwordistrue() As Boolean
        Get
            Return _PasswordIsTrue
        End Get
        Set(ByVal Value As Boolean)
            _PasswordIsTrue = Value
        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        Try
            Dim isPasswdTrue As Boolean = False
            Dim CheckPassword As String = ""

            CheckPassword = setPassWD_To_MD5(txtPassword.Text.Trim)
            Dim objData As New DataTable
            Dim ds As New DataSet
            ' A match is judged only by the row count of the first returned table; a DataSet with
            ' no tables throws and ends in the catch block's alert.
            ds = objBusiness_Layer.CheckUser(_objBusiness_User.Username, CheckPassword)
            objData = ds.Tables(0)
            If objData.Rows.Count > 0 Then
                isPasswdTrue = True
            Else
                isPasswdTrue = False
            End If
            If isPasswdTrue Then
                passwordistrue = True
                Me.Close()
            Else
                passwordistrue = False
                _MsgAlert.ShowMessage("รหัสผ่านไม่ถูกต้อง")
                ' Clearing and refocusing lets the user retry without reopening the form.
                txtPassword.Text = ""
                txtPassword.Focus()
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns uppercase hex with no separators: BitConverter turns the 16-byte MD5 hash into 47
    ''' characters like "AB-CD-...", and removing the dashes leaves 32. Stored passwords must be
    ''' hashed the same way for CheckUser to match.
    ''' </summary>
    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Try
            Dim r As New Random
            Dim legth As String = ""
            EncStringBytes = Encoder.GetBytes(EncString & legth)
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)
            setPassWD_To_MD5 = System.BitConverter.ToString(EncStringBytes)
            setPassWD_To_MD5 = setPassWD_To_MD5.Replace("-", Nothing)
            Return setPassWD_To_MD5
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub PopupEnterPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim _UserGroup As String = _objBusiness_User.GroupUser_Index

            ' In super-admin mode only an exact Group match is admitted; anyone else sees the
            ' alert and the form closes before they can type.
            If _isSupper_Admin Then
                If Not _Group = _objBusiness_User.GroupUser_Index Then
                    _MsgAlert.ShowMessage("ไม่สามรถทำงานนี้ได้เนื่องจากกลุ่มผู้ใช้นี้ไม่อนุญาติทำงาน")
                    Me.Close()
                End If
            Else
                ' Otherwise a user is turned away only when Isadmin is True and their group
                ' matches neither Group nor the default; with Isadmin False nobody is turned away.
                If Not (_objBusiness_User.GroupUser_Index = _Group) And Not (_objBusiness_User.GroupUser_Index = "0010000000000") And Isadmin Then
                    _MsgAlert.ShowMessage("ไม่สามรถทำงานนี้ได้เนื่องจากกลุ่มผู้ใช้นี้ไม่อนุญาติทำงาน")
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            _MsgAlert.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' When AccessKey accepts the key, the password goes through the same submit path as the
        ' button.
        If ModFunction.AccessKey(e) = True Then
            btnPassword_Click(sender, e)
        End If
    End Sub

End Class
