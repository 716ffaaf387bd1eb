<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPickingItem_System_Test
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
        Me.btnClear = New System.Windows.Forms.Button()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.grdWithdrawGroup = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.col_Picking_Status = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.col_Total_Qty = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.col_Location_Alias = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.col_ItemStatus_Des = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.txtTotal_Qty = New System.Windows.Forms.TextBox()
        Me.txtSKU_ID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExpect_Qty = New System.Windows.Forms.TextBox()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.lblBarcode = New System.Windows.Forms.Label()
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox()
        Me.lblWithDrawNo = New System.Windows.Forms.Label()
        Me.btnSO = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(163, 3)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(72, 21)
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "ล้าง"
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(59, 67)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(103, 19)
        Me.txtLocation.TabIndex = 19
        '
        'grdWithdrawGroup
        '
        Me.grdWithdrawGroup.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdrawGroup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdWithdrawGroup.Location = New System.Drawing.Point(3, 89)
        Me.grdWithdrawGroup.Name = "grdWithdrawGroup"
        Me.grdWithdrawGroup.Size = New System.Drawing.Size(232, 153)
        Me.grdWithdrawGroup.TabIndex = 21
        Me.grdWithdrawGroup.TableStyles.Add(Me.DataGridTableStyle1)
        Me.grdWithdrawGroup.TabStop = False
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Picking_Status)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Total_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Location_Alias)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_ItemStatus_Des)
        '
        'col_Picking_Status
        '
        Me.col_Picking_Status.Width = 40
        '
        'col_Total_Qty
        '
        Me.col_Total_Qty.HeaderText = "จำนวน"
        Me.col_Total_Qty.MappingName = "Qty_WithLocation"
        Me.col_Total_Qty.Width = 60
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.HeaderText = "สินค้า"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 120
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.MappingName = "Location_Alias"
        Me.col_Location_Alias.Width = 75
        '
        'col_ItemStatus_Des
        '
        Me.col_ItemStatus_Des.HeaderText = "สถานะ"
        Me.col_ItemStatus_Des.MappingName = "StaDes"
        Me.col_ItemStatus_Des.Width = 75
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(163, 67)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.Size = New System.Drawing.Size(72, 19)
        Me.txtTotal_Qty.TabIndex = 20
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(59, 46)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(103, 19)
        Me.txtSKU_ID.TabIndex = 17
        Me.txtSKU_ID.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.Text = "รหัสสินค้า"
        '
        'txtExpect_Qty
        '
        Me.txtExpect_Qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExpect_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtExpect_Qty.Location = New System.Drawing.Point(141, 158)
        Me.txtExpect_Qty.Name = "txtExpect_Qty"
        Me.txtExpect_Qty.ReadOnly = True
        Me.txtExpect_Qty.Size = New System.Drawing.Size(72, 19)
        Me.txtExpect_Qty.TabIndex = 18
        Me.txtExpect_Qty.TabStop = False
        Me.txtExpect_Qty.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.DarkOrange
        Me.btnConfirm.Enabled = False
        Me.btnConfirm.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnConfirm.ForeColor = System.Drawing.Color.White
        Me.btnConfirm.Location = New System.Drawing.Point(4, 260)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(73, 24)
        Me.btnConfirm.TabIndex = 23
        Me.btnConfirm.Text = "ส่งมอบสินค้า"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(163, 260)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(72, 24)
        Me.btnBack.TabIndex = 24
        Me.btnBack.Text = "ปิด"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(4, 70)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(72, 20)
        Me.lblLocation.Text = "ตำแหน่ง"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(59, 24)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(103, 19)
        Me.txtBarcode.TabIndex = 16
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(4, 27)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(65, 20)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.White
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(59, 3)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(103, 19)
        Me.txtWithdraw_No.TabIndex = 14
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(4, 6)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(65, 20)
        Me.lblWithDrawNo.Text = "ใบเบิก"
        '
        'btnSO
        '
        Me.btnSO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSO.ForeColor = System.Drawing.Color.White
        Me.btnSO.Location = New System.Drawing.Point(79, 260)
        Me.btnSO.Name = "btnSO"
        Me.btnSO.Size = New System.Drawing.Size(83, 24)
        Me.btnSO.TabIndex = 28
        Me.btnSO.Text = "งานคงค้าง"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(141, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 21)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "Loc. Bar"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkOrange
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(163, 25)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 41)
        Me.Button2.TabIndex = 38
        Me.Button2.Text = "Map Bar"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(5, 244)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(72, 20)
        Me.lblTotal.Text = "รวม : "
        '
        'LP_frmPickingItem_System_Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSO)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.grdWithdrawGroup)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtExpect_Qty)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.txtWithdraw_No)
        Me.Controls.Add(Me.lblWithDrawNo)
        Me.Controls.Add(Me.lblTotal)
        Me.Name = "LP_frmPickingItem_System_Test"
        Me.Text = "PickingItem"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents grdWithdrawGroup As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents txtTotal_Qty As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtExpect_Qty As System.Windows.Forms.TextBox
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents col_Picking_Status As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Total_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_ItemStatus_Des As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSO As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
End Class
