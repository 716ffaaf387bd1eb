<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPutawayItem_Select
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
        Me.lblOrder_No = New System.Windows.Forms.Label
        Me.txtOrder_No = New System.Windows.Forms.TextBox
        Me.grdPutaway = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_Name = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Putaway_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Total_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrder_No.Location = New System.Drawing.Point(4, 6)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(85, 16)
        Me.lblOrder_No.Text = "เลขที่ใบรับ"
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtOrder_No.Location = New System.Drawing.Point(92, 3)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.ReadOnly = True
        Me.txtOrder_No.Size = New System.Drawing.Size(143, 19)
        Me.txtOrder_No.TabIndex = 0
        Me.txtOrder_No.TabStop = False
        '
        'grdPutaway
        '
        Me.grdPutaway.AllowSorting = False
        Me.grdPutaway.BackgroundColor = System.Drawing.Color.White
        Me.grdPutaway.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdPutaway.Location = New System.Drawing.Point(3, 28)
        Me.grdPutaway.Name = "grdPutaway"
        Me.grdPutaway.Size = New System.Drawing.Size(232, 219)
        Me.grdPutaway.TabIndex = 1
        Me.grdPutaway.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_ID)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SKU_Name)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Putaway_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Total_Qty)
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.Format = ""
        Me.col_SKU_ID.FormatInfo = Nothing
        Me.col_SKU_ID.HeaderText = "รหัสสินค้า"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 80
        '
        'col_SKU_Name
        '
        Me.col_SKU_Name.Format = ""
        Me.col_SKU_Name.FormatInfo = Nothing
        Me.col_SKU_Name.HeaderText = "ชื่อสินค้า"
        Me.col_SKU_Name.MappingName = "SKU_Name"
        Me.col_SKU_Name.Width = 120
        '
        'col_Putaway_Qty
        '
        Me.col_Putaway_Qty.Format = ""
        Me.col_Putaway_Qty.FormatInfo = Nothing
        Me.col_Putaway_Qty.HeaderText = "เก็บแล้ว"
        Me.col_Putaway_Qty.MappingName = "Putaway_Qty"
        Me.col_Putaway_Qty.Width = 55
        '
        'col_Total_Qty
        '
        Me.col_Total_Qty.Format = ""
        Me.col_Total_Qty.FormatInfo = Nothing
        Me.col_Total_Qty.HeaderText = "ทั้งหมด"
        Me.col_Total_Qty.MappingName = "Total_Qty"
        Me.col_Total_Qty.Width = 55
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSelect.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(3, 253)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(87, 28)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "เลือก"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(148, 253)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(87, 28)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ปิด"
        '
        'LP_frmPutawayItem_Select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.grdPutaway)
        Me.Controls.Add(Me.txtOrder_No)
        Me.Controls.Add(Me.lblOrder_No)
        Me.Name = "LP_frmPutawayItem_Select"
        Me.Text = "SELECT SKU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents grdPutaway As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_Name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Putaway_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Total_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
