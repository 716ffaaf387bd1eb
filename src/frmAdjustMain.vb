''' <summary>
''' Lists adjustment documents fetched from the web service, shows the detail rows of the chosen
''' one, and lets the user open a detail dialog or confirm the document. On Load, LoadDocumentType
''' binds the combo with the returned documents. Each selection change then calls LoadAdjust_Data
''' with the selected Adjust_Index and copies DocumentType from the combo's bound row. In Offline
''' mode both loaders fetch nothing, so the combo is unbound and the detail boxes are cleared. The
''' session and mode must be set before the form loads, because Load already reads both.
''' </summary>
Public Class frmAdjustMain
#Region "Adjust header"
    Private _MsgAlert As New LP_frmMsgAlert
    Private _MsgConfirm As New LP_frmMsgConfirm
    Private _objBusiness_User As New WebReference.Session
    ''' <summary>
    ''' Defaults to Online, the only mode in which the loaders call the service.
    ''' </summary>
    Private _AppMode As Mode = Mode.Online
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
            Call LoadDocumentType()
            ' Runs after LoadDocumentType, so when no documents came back and LoadAdjust_Data("")
            ' cleared the date box, the box still ends up showing today.
            txtAdjust_Date.Text = Now.ToString("dd/MM/yyyy")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Enum Mode
        Online
        Offline
    End Enum
    Public Sub LoadDocumentType()
        Dim lcls_DataTable As DataTable
        Try
            lcls_DataTable = New DataTable
            Dim ds As New DataSet
            ' In Offline mode the table stays new and empty, so Rows.Count is 0 and the else
            ' branch unbinds and clears.
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    Dim lobj As New WebReference.Business_Layer
                    ds = lobj.GetAdjust_Document(_objBusiness_User, "")
                    ' Only the first table of the returned set is used.
                    lcls_DataTable = ds.Tables(0)

            End Select

            ' On an empty result the combo is unbound and the document's details are cleared.
            If lcls_DataTable.Rows.Count > 0 Then
                ' With this ValueMember, SelectedValue yields Adjust_Index, which the detail load,
                ' the dialog and the confirm call all take.
                cboAdjust_No.ValueMember = "Adjust_Index"
                cboAdjust_No.DisplayMember = "Adjust_No"
                cboAdjust_No.DataSource = lcls_DataTable
            Else
                cboAdjust_No.DataSource = Nothing
                cboAdjust_No.Text = ""
                Call LoadAdjust_Data("")
            End If

        Catch ex As Exception
            ' Passes the error up to the calling handler, which shows it in a message box.
            Throw ex
        End Try
    End Sub

    Public Sub LoadAdjust_Data(ByVal pAdjust_Index As String)
        Dim lcls_Business_Layer As WebReference.Business_Layer
        Dim lcls_ds As DataSet
        Dim lcls_DataTable, lcls_DocumentType As DataTable
        Try
            lcls_DataTable = New DataTable
            lcls_DocumentType = New DataTable
            lcls_ds = New DataSet
            lcls_Business_Layer = New WebReference.Business_Layer
            Select Case AppMode
                Case Mode.Offline

                Case Mode.Online
                    lcls_ds = lcls_Business_Layer.Adjust_HeaderDetail(_objBusiness_User, pAdjust_Index, "")
                    lcls_DataTable = lcls_ds.Tables(0)

            End Select

            If lcls_DataTable.Rows.Count > 0 Then
                ' The first table style is applied only when its MappingName equals the bound
                ' table's name.
                dgAdjust_Detail.TableStyles(0).MappingName = lcls_DataTable.TableName
                dgAdjust_Detail.DataSource = lcls_DataTable

            Else
                ' Also empties the date box, which Load then refills.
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
        End Try
    End Sub


    Private Sub cboAdjust_No_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAdjust_No.SelectedIndexChanged
        Try
            ' Skips the unbound combo, which has no SelectedValue to load.
            If Not cboAdjust_No.DataSource Is Nothing Then
                Call LoadAdjust_Data(cboAdjust_No.SelectedValue.ToString())
                Dim dt As New DataTable
                dt = CType(cboAdjust_No.DataSource, DataTable)
                ' SelectedIndex addresses the bound table's rows directly, so entry 2 in the combo
                ' reads DocumentType from dt.Rows(2).
                txtDocumentType.Text = dt.Rows(cboAdjust_No.SelectedIndex).Item("DocumentType").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub btnSerail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerail.Click
        Try
            Dim dlg As New frmAdjustDetail
            dlg.Adjust_Index = CStr(cboAdjust_No.SelectedValue)
            dlg.objBusiness_User = _objBusiness_User
            dlg.ShowDialog()
            dlg.Dispose()
            ' Reloads the grid after the dialog closes so changes made there are shown.
            Call LoadAdjust_Data(CStr(cboAdjust_No.SelectedValue))

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            Dim WL As New WebReference.Business_Layer

            ' When confirmation fails, an alert is shown and the handler returns without
            ' reloading.
            If WL.confirm_Adjust(_objBusiness_User, CStr(cboAdjust_No.SelectedValue)) = False Then
                _MsgAlert.ShowMessage("มีรายการที่ยังไม่ได้ตรวจนับไม่สามารถยืนยันรายการได้")
                Exit Sub
            Else
                _MsgAlert.ShowMessage("ยืนยันเรียบร้อยแล้ว")
            End If
            ' Rebinds the combo after a successful confirm, which refreshes the document list.
            Call LoadDocumentType()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

End Class
