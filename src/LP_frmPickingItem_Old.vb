''' <summary>
''' Looks up picking data for a withdraw document or a sales order and shows it in grids. An
''' accepted key in the withdraw number box resolves the number to an index through the business web
''' service, then loads the item list and a grouped view into two grids. The same key in the SO box
''' loads that order's items into a third grid. Every service call passes the session held in
''' objBusiness_User, so the caller should set it before the user types. Loader errors rise to the
''' key handlers, which reset the cursor and show the message.
''' </summary>
Public Class LP_frmPickingItem_Old

    ''' <summary>
    ''' One alert dialog instance is reused for every validation message on this form.
    ''' </summary>
    Dim _MsgAlert As New LP_frmMsgAlert
    Dim _MsgConfirm As New LP_frmMsgConfirm
    ''' <summary>
    ''' Starts as a fresh session object and is replaced when a caller sets objBusiness_User.
    ''' </summary>
    Dim _objBusiness_User As New WMS_Mobile_Ixlanor.WebReference.Session

    Public Property objBusiness_User() As WMS_Mobile_Ixlanor.WebReference.Session
        Set(ByVal Value As WMS_Mobile_Ixlanor.WebReference.Session)
            _objBusiness_User = Value
        End Set
        Get
            Return (_objBusiness_User)
        End Get
    End Property

    ''' <summary>
    ''' Fills two grids from two separate service calls that use the same index. If the second call
    ''' fails, the item grid stays bound to the first result.
    ''' </summary>
    Private Sub GetWithdrawItemData(ByVal pstrWithdraw_Index As String)

        Dim objWS_Business As New WMS_Mobile_Ixlanor.WebReference.Business_Layer
        Try
            '-1.เรียกข้อมูล
            Dim objDS_Item As DataSet = objWS_Business.GetWithdrawItem_Sharp(Me.objBusiness_User, pstrWithdraw_Index)
            Dim objDT_Item As DataTable = objDS_Item.Tables(0)
            ' The mapping name is set to the returned table's name before binding, so the grid's
            ' first table style matches the table and its column layout applies.
            grdPickAssetItem.TableStyles(0).MappingName = objDT_Item.TableName
            grdPickAssetItem.DataSource = objDT_Item


            Dim objDS_Group As DataSet = objWS_Business.GetWithdrawItem_GROUP_Sharp(Me.objBusiness_User, pstrWithdraw_Index)
            Dim objDT_Group As DataTable = objDS_Group.Tables(0)
            grdWithdrawGroup.TableStyles(0).MappingName = objDT_Group.TableName
            grdWithdrawGroup.DataSource = objDT_Group


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Only the first table of the returned DataSet is shown. A result with no tables makes
    ''' Tables(0) throw, and the caller reports that error.
    ''' </summary>
    Private Sub GetSalesOrderItemData(ByVal pstrSalesOrder_No As String)
        Dim objWS_Business As New WMS_Mobile_Ixlanor.WebReference.Business_Layer
        Try
            Dim objDS As DataSet = objWS_Business.GetWithdrawItem_By_SalesOrder_No_Sharp(Me.objBusiness_User, pstrSalesOrder_No)
            Dim objDT As DataTable = objDS.Tables(0)

            grdSO.TableStyles(0).MappingName = objDT.TableName
            grdSO.DataSource = objDT

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub


    Private Sub txtWithdraw_No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWithdraw_No.KeyPress
        Try
            ' Only keys accepted by ModFunction.AccessKey trigger validation and lookup. Other
            ' keystrokes pass through untouched.
            If ModFunction.AccessKey(e) = True Then
                '1.ตรวจสอบเลขที่ใบเบิก
                If Me.txtWithdraw_No.Text.Trim = "" Then
                    Me._MsgAlert.ShowMessage("กรุณาป้อน ข้อมูลเลขที่ใบเบิก")
                    Me.txtWithdraw_No.Text = ""
                    Me.txtWithdraw_No.Focus()
                    Exit Sub
                End If

                '----------------------------------------------
                'เปลี่ยนเคอร์เซอร์เป็นรูปนาฬิกาทราย
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


                '3.เรียกใช้ Web Sercice
                Dim objWS_Business As New WMS_Mobile_Ixlanor.WebReference.Business_Layer

                '4.ค้น Withdraw Index
                Dim strWithdraw_Index As String = objWS_Business.GetWithdraw_Index_Sharp(Me.objBusiness_User, Me.txtWithdraw_No.Text)
                ' A blank index means the withdraw number is unknown, so the box is cleared and
                ' refocused and nothing is loaded.
                If strWithdraw_Index.Trim = "" Then
                    'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Me._MsgAlert.ShowMessage("ไม่พบข้อมูล เลขที่ใบเบิกสินค้านี้ในฐานข้อมูล")
                    Me.txtWithdraw_No.Text = ""
                    Me.txtWithdraw_No.Focus()
                    Exit Sub
                End If

                '5.ทำการดึงข้อมูล
                Call GetWithdrawItemData(strWithdraw_Index)


                '---------------------------------------------------
                'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            End If
        Catch ex As Exception
            'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(ex.Message)
        Finally

        End Try
    End Sub

    Private Sub txtSO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSO.KeyPress
        Try
            If ModFunction.AccessKey(e) = True Then
                If Me.txtSO.Text.Trim = "" Then
                    'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

                    Me._MsgAlert.ShowMessage("กรุณาป้อน ข้อมูลเลขที่ DO/SO")
                    Me.txtSO.Text = ""
                    Me.txtSO.Focus()

                    Exit Sub
                End If

                '----------------------------------------------
                'เปลี่ยนเคอร์เซอร์เป็นรูปนาฬิกาทราย
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                '7.ทำการดึงข้อมูล
                Call GetSalesOrderItemData(Me.txtSO.Text.Trim)

                '---------------------------------------------------
                'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            End If
        Catch ex As Exception
            'เปลี่ยนเคอร์เซอร์เป็นเหมือนเดิม
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub
End Class
