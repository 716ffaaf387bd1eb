<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmHandOverItem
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWithDrawNo = New System.Windows.Forms.Label
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblWaiting = New System.Windows.Forms.Label
        Me.cboWithdraw = New System.Windows.Forms.ComboBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.grdHandOverItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Total_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Pending_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Sku_Des = New System.Windows.Forms.DataGridTextBoxColumn
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnSO = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(4, 6)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(55, 16)
        Me.lblWithDrawNo.Text = "ใบเบิก"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.White
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(59, 3)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(103, 19)
        Me.txtWithdraw_No.TabIndex = 0
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(163, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(72, 21)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "ล้าง"
        '
        'lblWaiting
        '
        Me.lblWaiting.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWaiting.Location = New System.Drawing.Point(4, 28)
        Me.lblWaiting.Name = "lblWaiting"
        Me.lblWaiting.Size = New System.Drawing.Size(55, 16)
        Me.lblWaiting.Text = "รอตรวจ"
        '
        'cboWithdraw
        '
        Me.cboWithdraw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWithdraw.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboWithdraw.Location = New System.Drawing.Point(59, 25)
        Me.cboWithdraw.Name = "cboWithdraw"
        Me.cboWithdraw.Size = New System.Drawing.Size(176, 21)
        Me.cboWithdraw.TabIndex = 2
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(4, 51)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(55, 16)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(59, 48)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(176, 19)
        Me.txtBarcode.TabIndex = 1
        '
        'grdHandOverItem
        '
        Me.grdHandOverItem.AllowSorting = False
        Me.grdHandOverItem.BackgroundColor = System.Drawing.Color.White
        Me.grdHandOverItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdHandOverItem.Location = New System.Drawing.Point(3, 71)
        Me.grdHandOverItem.Name = "grdHandOverItem"
        Me.grdHandOverItem.Size = New System.Drawing.Size(232, 170)
        Me.grdHandOverItem.TabIndex = 6
        Me.grdHandOverItem.TabStop = False
        Me.grdHandOverItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Total_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Pending_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Sku_Des)
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.Format = ""
        Me.col_SKU_ID.FormatInfo = Nothing
        Me.col_SKU_ID.HeaderText = "สินค้า"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 90
        '
        'col_Total_Qty
        '
        Me.col_Total_Qty.Format = ""
        Me.col_Total_Qty.FormatInfo = Nothing
        Me.col_Total_Qty.HeaderText = "จำนวน"
        Me.col_Total_Qty.MappingName = "Qty_WithLocation"
        Me.col_Total_Qty.Width = 55
        '
        'col_Pending_Qty
        '
        Me.col_Pending_Qty.Format = ""
        Me.col_Pending_Qty.FormatInfo = Nothing
        Me.col_Pending_Qty.HeaderText = "คงเหลือ"
        Me.col_Pending_Qty.MappingName = "Pending_Qty"
        Me.col_Pending_Qty.Width = 55
        '
        'col_Sku_Des
        '
        Me.col_Sku_Des.Format = ""
        Me.col_Sku_Des.FormatInfo = Nothing
        Me.col_Sku_Des.HeaderText = "ชื่อสินค้า"
        Me.col_Sku_Des.MappingName = "Sku_Des"
        Me.col_Sku_Des.Width = 120
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(5, 243)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(228, 16)
        Me.lblTotal.Text = "คงเหลือ : "
        '
        'btnSO
        '
        Me.btnSO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSO.ForeColor = System.Drawing.Color.White
        Me.btnSO.Location = New System.Drawing.Point(4, 260)
        Me.btnSO.Name = "btnSO"
        Me.btnSO.Size = New System.Drawing.Size(80, 24)
        Me.btnSO.TabIndex = 3
        Me.btnSO.Text = "DO/SO"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(163, 260)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(72, 24)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "ปิด"
        '
        'LP_frmHandOverItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSO)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.grdHandOverItem)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.cboWithdraw)
        Me.Controls.Add(Me.lblWaiting)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtWithdraw_No)
        Me.Controls.Add(Me.lblWithDrawNo)
        Me.Name = "LP_frmHandOverItem"
        Me.Text = "HAND OVER"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblWaiting As System.Windows.Forms.Label
    Friend WithEvents cboWithdraw As System.Windows.Forms.ComboBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents grdHandOverItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Total_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Pending_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Sku_Des As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btnSO As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
