' Lists adjustment documents from the web service business layer in a combo box and shows the
' selected document's detail rows in a grid. Changing the selection reloads the grid and document
' type. The serial button opens a modal detail form and refreshes the grid when it closes. The
' edit button confirms the document and then rebuilds the list. Every call shares the session
' object and AppMode, both of which are passed to the detail form.
Option Explicit On
Public Class LP_frmAdjust_Sharp
    ''-----Object Web Service----
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Session passed to every business layer call and handed to the detail form, so callers must
    ''' set it before the form loads.
    ''' </summary>
    Private _objBusiness_User As New WebReference.Session
    Private _AppMode As Mode = Mode.Online
    Enum Mode
        Online = 0
        Offline = 1
    End Enum
    Public Property objBusiness_User() As WebReference.Session
        Get
            Return _objBusiness_User
        End Get
        Set(ByVal Value As WebReference.Session)
            _objBusiness_User = Value
        End Set
    End Property
    Public Property AppMode() As Mode
        Get
            Return _AppMode
        End Get
        Set(ByVal Value As Mode)
            _AppMode = Value
        End Set
    End Property
    Private Sub LP_frmAdjust_Sharp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The list loads before the date is set. With no documents, LoadAdjust_Data("") blanks
            ' txtAdjust_Date, and the next line then fills it with today's date again.
            LoadDocumentType()
            txtAdjust_Date.Text = Now.ToString("dd/MM/yyyy")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Sub LoadDocumentType()
        Try
            Dim dtTAB_ADJUST = New DataTable
            Dim dsTAB_ADJUST = New DataSet
            ' In Offline mode both tables stay new and empty, so Rows.Count is 0 and the code
            ' always takes the clearing branch.
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    Dim objBusiness_Layer As New WebReference.Business_Layer
                    dsTAB_ADJUST = objBusiness_Layer.GetAdjust_Document(_objBusiness_User, "")

                    dtTAB_ADJUST = dsTAB_ADJUST.Tables(0)
            End Select

            ' With zero rows the combo is left unbound, which the DataSource checks elsewhere rely
            ' on, and the document's details are cleared.
            If dtTAB_ADJUST.Rows.Count > 0 Then
                ' ValueMember and DisplayMember are set before DataSource, so any selection raised
                ' by binding already reads Adjust_Index as SelectedValue.
                cboAdjust_No.ValueMember = "Adjust_Index"
                cboAdjust_No.DisplayMember = "Adjust_No"
                cboAdjust_No.DataSource = dtTAB_ADJUST
            Else
                cboAdjust_No.DataSource = Nothing
                cboAdjust_No.Text = ""
                LoadAdjust_Data("")
            End If
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub
    Sub LoadAdjust_Data(ByVal pAdjust_Index As String)
        Try
            Dim dtTAB_ADJUSTDETAIL = New DataTable
            Dim dtTAB_ADJUST = New DataTable
            Dim dsDataSet = New DataSet
            Dim objBusiness_Layer As New WebReference.Business_Layer
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    ' Only the first returned table is used, as the detail rows for this index.
                    dsDataSet = objBusiness_Layer.Adjust_HeaderDetail(_objBusiness_User, pAdjust_Index, "")
                    dtTAB_ADJUSTDETAIL = dsDataSet.Tables(0)
            End Select
            If dtTAB_ADJUSTDETAIL.Rows.Count > 0 Then
                ' The grid's first table style only applies when its MappingName equals the bound
                ' table's name.
                dgAdjust_Detail.TableStyles.Item(0).MappingName = dtTAB_ADJUSTDETAIL.TableName
                dgAdjust_Detail.DataSource = dtTAB_ADJUSTDETAIL
            Else
                ' No detail rows clears the grid and every header field, including the date set on
                ' load.
                dgAdjust_Detail.DataSource = Nothing
                txtRemark.Text = ""
                txtDocumentType.Text = ""
                txtAdjust_Date.Text = ""
                txtLocation.Text = ""
                txtTag.Text = ""
                txtLocation_Adjust.Text = ""
                txtLocation_Adjust_Total.Text = ""
                txtTag_Adjust.Text = ""
                txtTag_Adjust_Remain.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub

    Private Sub cboAdjust_No_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAdjust_No.SelectedIndexChanged
        Try
            ' An unbound combo means there is no document list, so SelectedValue would have
            ' nothing to read.
            If Not cboAdjust_No.DataSource Is Nothing Then
                LoadAdjust_Data(cboAdjust_No.SelectedValue.ToString)
                Dim dt_TAB_ADJUST As New DataTable
                dt_TAB_ADJUST = cboAdjust_No.DataSource
                ' SelectedIndex is used directly as a row number in the bound table, so the combo
                ' must stay bound in the table's own row order.
                txtDocumentType.Text = dt_TAB_ADJUST.Rows(cboAdjust_No.SelectedIndex)((("DocumentType"))).ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub btnSerail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerail.Click
        Try
            ' With no documents listed, there is no index to pass to the detail form.
            If cboAdjust_No.DataSource Is Nothing Then Return
            Dim oLP_frmAdjustDetail_Sharp As New LP_frmAdjustDetail_Sharp
            oLP_frmAdjustDetail_Sharp.AppMode = AppMode
            oLP_frmAdjustDetail_Sharp.Adjust_Index = cboAdjust_No.SelectedValue.ToString()
            oLP_frmAdjustDetail_Sharp.objBusiness_User = _objBusiness_User
            ' Modal, so the grid reload below waits until the detail form closes and picks up
            ' anything changed there.
            oLP_frmAdjustDetail_Sharp.ShowDialog()
            oLP_frmAdjustDetail_Sharp.Dispose()
            '----- Refresh Detail -----
            LoadAdjust_Data(cboAdjust_No.SelectedValue)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim objBusiness_Layer As WebReference.Business_Layer
        Try
            objBusiness_Layer = New WebReference.Business_Layer
            ' A false result shows an alert and exits without reloading anything. A true result
            ' shows a second alert and falls through to the reload.
            If Not (objBusiness_Layer.confirm_Adjust(_objBusiness_User, cboAdjust_No.SelectedValue)) Then
                _MsgAlert.ShowMessage("มีรายการที่ยังไม่ได้ตรวจนับไม่สามารถยืนยันรายการได้")
                Exit Sub
            Else
                _MsgAlert.ShowMessage("ยืนยันเรียบร้อยแล้ว")
            End If

            ' Rebinds the combo from the service so the list reflects the confirmation.
            LoadDocumentType()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
