<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmReceiptItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblTotal_Qty As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtPLot As System.Windows.Forms.TextBox
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents grdReceipt_Item As System.Windows.Forms.DataGrid
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnEditSKU As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents btnMapping As System.Windows.Forms.Button
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents col_ItemStatus_Des As System.Windows.Forms.DataGridTextBoxColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnEditSKU = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblTotal_Qty = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtPLot = New System.Windows.Forms.TextBox
        Me.lblLot = New System.Windows.Forms.Label
        Me.grdReceipt_Item = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_ItemStatus_Des = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.btnMapping = New System.Windows.Forms.Button
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnEditSKU
        '
        Me.btnEditSKU.BackColor = System.Drawing.Color.DarkOrange
        Me.btnEditSKU.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnEditSKU.ForeColor = System.Drawing.Color.White
        Me.btnEditSKU.Location = New System.Drawing.Point(127, 229)
        Me.btnEditSKU.Name = "btnEditSKU"
        Me.btnEditSKU.Size = New System.Drawing.Size(61, 21)
        Me.btnEditSKU.TabIndex = 6
        Me.btnEditSKU.Tag = ""
        Me.btnEditSKU.Text = "สินค้า"
        Me.btnEditSKU.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.DarkOrange
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(70, 253)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(65, 21)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Tag = ""
        Me.btnDelete.Text = "ลบ"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 253)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(65, 21)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Tag = ""
        Me.btnSave.Text = "บันทึก"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(165, 253)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 21)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ปิด"
        '
        'lblTotal_Qty
        '
        Me.lblTotal_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal_Qty.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_Qty.Location = New System.Drawing.Point(3, 236)
        Me.lblTotal_Qty.Name = "lblTotal_Qty"
        Me.lblTotal_Qty.Size = New System.Drawing.Size(232, 14)
        Me.lblTotal_Qty.Text = "จน. รวม :"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(57, 25)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(177, 19)
        Me.txtBarcode.TabIndex = 0
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(4, 25)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(53, 18)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtPLot
        '
        Me.txtPLot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPLot.Location = New System.Drawing.Point(139, 67)
        Me.txtPLot.MaxLength = 50
        Me.txtPLot.Name = "txtPLot"
        Me.txtPLot.Size = New System.Drawing.Size(96, 19)
        Me.txtPLot.TabIndex = 3
        '
        'lblLot
        '
        Me.lblLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLot.Location = New System.Drawing.Point(112, 68)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(24, 18)
        Me.lblLot.Text = "Lot"
        '
        'grdReceipt_Item
        '
        Me.grdReceipt_Item.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grdReceipt_Item.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdReceipt_Item.Location = New System.Drawing.Point(4, 89)
        Me.grdReceipt_Item.Name = "grdReceipt_Item"
        Me.grdReceipt_Item.Size = New System.Drawing.Size(231, 147)
        Me.grdReceipt_Item.TabIndex = 4
        Me.grdReceipt_Item.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_ItemStatus_Des)
        '
        'col_No
        '
        Me.col_No.HeaderText = "No"
        Me.col_No.MappingName = "No"
        Me.col_No.Width = 45
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.HeaderText = "รหัสสินค้า"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 150
        '
        'col_Qty
        '
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.MappingName = "Qty"
        Me.col_Qty.Width = 80
        '
        'col_ItemStatus_Des
        '
        Me.col_ItemStatus_Des.HeaderText = "สถานะ"
        Me.col_ItemStatus_Des.MappingName = "ItemStatus_Des"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(13, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 18)
        Me.Label1.Text = "จำนวน"
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty.Location = New System.Drawing.Point(57, 67)
        Me.txtQty.MaxLength = 50
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(55, 19)
        Me.txtQty.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(5, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 18)
        Me.Label3.Text = "ชื่อสินค้า"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(57, 46)
        Me.txtSKU_ID.MaxLength = 100
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(177, 19)
        Me.txtSKU_ID.TabIndex = 1
        '
        'btnMapping
        '
        Me.btnMapping.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMapping.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMapping.ForeColor = System.Drawing.Color.White
        Me.btnMapping.Location = New System.Drawing.Point(165, 229)
        Me.btnMapping.Name = "btnMapping"
        Me.btnMapping.Size = New System.Drawing.Size(58, 21)
        Me.btnMapping.TabIndex = 13
        Me.btnMapping.Tag = ""
        Me.btnMapping.Text = "Mapping"
        Me.btnMapping.Visible = False
        '
        'cboItemStatus
        '
        Me.cboItemStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboItemStatus.Location = New System.Drawing.Point(57, 3)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(177, 19)
        Me.cboItemStatus.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(13, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 21)
        Me.Label2.Text = "สถานะ"
        '
        'LP_frmReceiptItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.cboItemStatus)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnMapping)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnEditSKU)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPLot)
        Me.Controls.Add(Me.lblLot)
        Me.Controls.Add(Me.lblTotal_Qty)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.grdReceipt_Item)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmReceiptItem"
        Me.Text = "RECIEVE SKU"
        Me.ResumeLayout(False)

    End Sub

End Class
