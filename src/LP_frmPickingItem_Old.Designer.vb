<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPickingItem_Old
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWithDrawNo = New System.Windows.Forms.Label
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.btnBack = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.grdWithdrawGroup = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.col_WithdrawStatus = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty_WithLocation = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SubRoute_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_User = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grdPickAssetItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Withdrawitem_Status2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SalesOrder_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Location_Alias2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty_WithLocation2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_CS_Name = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SubRoute_No2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSO = New System.Windows.Forms.TextBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.grdSO = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle3 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Withdrawitem_Status_Des3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Withdraw_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_ID3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Location_Alias3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty_WithLocation3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SubRoute_No3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_User2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_update_date = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(6, 6)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(95, 16)
        Me.lblWithDrawNo.Text = "เลขที่ใบเบิก"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.White
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(71, 3)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(151, 19)
        Me.txtWithdraw_No.TabIndex = 0
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(141, 247)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(94, 29)
        Me.btnBack.TabIndex = 9
        Me.btnBack.Text = "ปิด"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(3, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(219, 189)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grdWithdrawGroup)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(211, 163)
        Me.TabPage3.Text = "ข้อมูลใบเบิก"
        '
        'grdWithdrawGroup
        '
        Me.grdWithdrawGroup.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdrawGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithdrawGroup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdWithdrawGroup.Location = New System.Drawing.Point(0, 0)
        Me.grdWithdrawGroup.Name = "grdWithdrawGroup"
        Me.grdWithdrawGroup.Size = New System.Drawing.Size(211, 163)
        Me.grdWithdrawGroup.TabIndex = 1
        Me.grdWithdrawGroup.TableStyles.Add(Me.DataGridTableStyle2)
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_WithdrawStatus)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_Location_Alias)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_Qty_WithLocation)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_SubRoute_No)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_User)
        '
        'col_WithdrawStatus
        '
        Me.col_WithdrawStatus.HeaderText = "สถานะ"
        Me.col_WithdrawStatus.MappingName = "Withdrawitem_Status_Des"
        Me.col_WithdrawStatus.Width = 45
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.MappingName = "Location_Alias"
        Me.col_Location_Alias.Width = 75
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.HeaderText = "รหัสสินค้า"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 75
        '
        'col_Qty_WithLocation
        '
        Me.col_Qty_WithLocation.HeaderText = "จำนวน"
        Me.col_Qty_WithLocation.MappingName = "Qty_WithLocation"
        Me.col_Qty_WithLocation.Width = 75
        '
        'col_SubRoute_No
        '
        Me.col_SubRoute_No.HeaderText = "เส้นทาง"
        Me.col_SubRoute_No.MappingName = "SubRoute_No"
        '
        'col_User
        '
        Me.col_User.HeaderText = "User"
        Me.col_User.MappingName = "UserFullName"
        Me.col_User.Width = 75
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grdPickAssetItem)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(211, 163)
        Me.TabPage2.Text = "รายการ DO/SO  "
        '
        'grdPickAssetItem
        '
        Me.grdPickAssetItem.BackgroundColor = System.Drawing.Color.White
        Me.grdPickAssetItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPickAssetItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdPickAssetItem.Location = New System.Drawing.Point(0, 0)
        Me.grdPickAssetItem.Name = "grdPickAssetItem"
        Me.grdPickAssetItem.Size = New System.Drawing.Size(211, 163)
        Me.grdPickAssetItem.TabIndex = 8
        Me.grdPickAssetItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Withdrawitem_Status2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SalesOrder_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Location_Alias2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Qty_WithLocation2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_CS_Name)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SubRoute_No2)
        '
        'col_Withdrawitem_Status2
        '
        Me.col_Withdrawitem_Status2.HeaderText = "สถานะ"
        Me.col_Withdrawitem_Status2.MappingName = "Withdrawitem_Status_Des"
        Me.col_Withdrawitem_Status2.Width = 45
        '
        'col_SalesOrder_No
        '
        Me.col_SalesOrder_No.HeaderText = "DO/SO"
        Me.col_SalesOrder_No.MappingName = "SalesOrder_No"
        Me.col_SalesOrder_No.Width = 120
        '
        'col_SKU
        '
        Me.col_SKU.HeaderText = "รหัสสินค้าร"
        Me.col_SKU.MappingName = "SKU_ID"
        Me.col_SKU.Width = 75
        '
        'col_Location_Alias2
        '
        Me.col_Location_Alias2.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias2.MappingName = "Location_Alias"
        Me.col_Location_Alias2.Width = 75
        '
        'col_Qty_WithLocation2
        '
        Me.col_Qty_WithLocation2.HeaderText = "จำนวน"
        Me.col_Qty_WithLocation2.MappingName = "Qty_WithLocation"
        Me.col_Qty_WithLocation2.Width = 75
        '
        'col_CS_Name
        '
        Me.col_CS_Name.HeaderText = "ลูกค้า"
        Me.col_CS_Name.MappingName = "CS_Name"
        Me.col_CS_Name.Width = 75
        '
        'col_SubRoute_No2
        '
        Me.col_SubRoute_No2.HeaderText = "สายส่ง"
        Me.col_SubRoute_No2.MappingName = "SubRoute_No"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.Text = "DO/SO"
        '
        'txtSO
        '
        Me.txtSO.BackColor = System.Drawing.Color.White
        Me.txtSO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSO.Location = New System.Drawing.Point(57, 4)
        Me.txtSO.Name = "txtSO"
        Me.txtSO.Size = New System.Drawing.Size(165, 19)
        Me.txtSO.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.Location = New System.Drawing.Point(2, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(233, 243)
        Me.TabControl2.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtWithdraw_No)
        Me.TabPage1.Controls.Add(Me.lblWithDrawNo)
        Me.TabPage1.Controls.Add(Me.TabControl1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(225, 217)
        Me.TabPage1.Text = "ค้นหาจากใบเบิก"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtSO)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.grdSO)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(225, 217)
        Me.TabPage4.Text = "ค้นหาจากใบ DO/SO  "
        '
        'grdSO
        '
        Me.grdSO.BackgroundColor = System.Drawing.Color.White
        Me.grdSO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSO.Location = New System.Drawing.Point(3, 25)
        Me.grdSO.Name = "grdSO"
        Me.grdSO.Size = New System.Drawing.Size(219, 189)
        Me.grdSO.TabIndex = 10
        Me.grdSO.TableStyles.Add(Me.DataGridTableStyle3)
        '
        'DataGridTableStyle3
        '
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_Withdrawitem_Status_Des3)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_Withdraw_No)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_SKU_ID3)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_Location_Alias3)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_Qty_WithLocation3)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_SubRoute_No3)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_User2)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.col_update_date)
        '
        'col_Withdrawitem_Status_Des3
        '
        Me.col_Withdrawitem_Status_Des3.HeaderText = "สถานะ"
        Me.col_Withdrawitem_Status_Des3.MappingName = "Withdrawitem_Status_Des"
        Me.col_Withdrawitem_Status_Des3.Width = 45
        '
        'col_Withdraw_No
        '
        Me.col_Withdraw_No.HeaderText = "ใบเบิก"
        Me.col_Withdraw_No.MappingName = "Withdraw_No"
        Me.col_Withdraw_No.Width = 130
        '
        'col_SKU_ID3
        '
        Me.col_SKU_ID3.HeaderText = "รหัสสินค้า"
        Me.col_SKU_ID3.MappingName = "SKU_ID"
        Me.col_SKU_ID3.Width = 75
        '
        'col_Location_Alias3
        '
        Me.col_Location_Alias3.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias3.MappingName = "Location_Alias"
        Me.col_Location_Alias3.Width = 75
        '
        'col_Qty_WithLocation3
        '
        Me.col_Qty_WithLocation3.HeaderText = "จำนวน"
        Me.col_Qty_WithLocation3.MappingName = "Qty_WithLocation"
        Me.col_Qty_WithLocation3.Width = 75
        '
        'col_SubRoute_No3
        '
        Me.col_SubRoute_No3.HeaderText = "สายส่ง"
        Me.col_SubRoute_No3.MappingName = "SubRoute_No"
        Me.col_SubRoute_No3.Width = 75
        '
        'col_User2
        '
        Me.col_User2.HeaderText = "User"
        Me.col_User2.MappingName = "UserFullName"
        Me.col_User2.Width = 75
        '
        'col_update_date
        '
        Me.col_update_date.HeaderText = "เวลา"
        Me.col_update_date.MappingName = "update_date"
        Me.col_update_date.Width = 110
        '
        'LP_frmPickingItem_Old
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.btnBack)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmPickingItem_Old"
        Me.Text = "WITHDRAW OLD"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSO As System.Windows.Forms.TextBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents grdSO As System.Windows.Forms.DataGrid
    Friend WithEvents grdWithdrawGroup As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents grdPickAssetItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_WithdrawStatus As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty_WithLocation As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SubRoute_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Withdrawitem_Status2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SalesOrder_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty_WithLocation2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_CS_Name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SubRoute_No2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_User As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTableStyle3 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_Withdrawitem_Status_Des3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Withdraw_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty_WithLocation3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SubRoute_No3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_User2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_update_date As System.Windows.Forms.DataGridTextBoxColumn
End Class
