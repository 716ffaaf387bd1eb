<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class LP_frmPickingItem_By_SO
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
        Me.grdPickAssetItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Picking_Status = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SO_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Total_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_CS_Name = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SubR = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SuspendLayout()
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(8, 6)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(95, 16)
        Me.lblWithDrawNo.Text = "เลขที่ใบเบิก"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(92, 3)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.ReadOnly = True
        Me.txtWithdraw_No.Size = New System.Drawing.Size(142, 19)
        Me.txtWithdraw_No.TabIndex = 0
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(154, 255)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 21)
        Me.btnBack.TabIndex = 9
        Me.btnBack.Text = "ปิด"
        '
        'grdPickAssetItem
        '
        Me.grdPickAssetItem.BackgroundColor = System.Drawing.Color.White
        Me.grdPickAssetItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdPickAssetItem.Location = New System.Drawing.Point(3, 28)
        Me.grdPickAssetItem.Name = "grdPickAssetItem"
        Me.grdPickAssetItem.Size = New System.Drawing.Size(231, 221)
        Me.grdPickAssetItem.TabIndex = 7
        Me.grdPickAssetItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Picking_Status)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SO_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Total_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Location_Alias)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_CS_Name)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SubR)
        '
        'col_Picking_Status
        '
        Me.col_Picking_Status.HeaderText = "สถานะ"
        Me.col_Picking_Status.MappingName = "Withdrawitem_Status_Des"
        Me.col_Picking_Status.Width = 45
        '
        'col_SO_No
        '
        Me.col_SO_No.HeaderText = "SO/DO"
        Me.col_SO_No.MappingName = "SalesOrder_No"
        Me.col_SO_No.Width = 130
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.HeaderText = "สินค้า"
        Me.col_SKU_ID.MappingName = "Sku_Id"
        Me.col_SKU_ID.Width = 75
        '
        'col_Total_Qty
        '
        Me.col_Total_Qty.HeaderText = "จำนวน"
        Me.col_Total_Qty.MappingName = "Qty_WithLocation"
        Me.col_Total_Qty.Width = 75
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.MappingName = "Location_Alias"
        Me.col_Location_Alias.Width = 75
        '
        'col_CS_Name
        '
        Me.col_CS_Name.HeaderText = "ลูกค้า"
        Me.col_CS_Name.MappingName = "CS_Name"
        Me.col_CS_Name.Width = 75
        '
        'col_SubR
        '
        Me.col_SubR.HeaderText = "เส้นทางย่อย"
        Me.col_SubR.MappingName = "SubRoute_No"
        Me.col_SubR.Width = 75
        '
        'LP_frmPickingItem_By_SO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtWithdraw_No)
        Me.Controls.Add(Me.lblWithDrawNo)
        Me.Controls.Add(Me.grdPickAssetItem)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmPickingItem_By_SO"
        Me.Text = "ListWithdraw in DO/SO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents grdPickAssetItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_Picking_Status As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SO_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Total_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_CS_Name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SubR As System.Windows.Forms.DataGridTextBoxColumn
End Class
