<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmReceiptMain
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
        Me.btnReceipt = New System.Windows.Forms.Button
        Me.TPageMain = New System.Windows.Forms.TabPage
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.lblSP_Remark = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtPO_No_LP = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPO_Remark = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPO_NO = New System.Windows.Forms.TextBox
        Me.lblPO_No = New System.Windows.Forms.Label
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.cboDoc_Type = New System.Windows.Forms.ComboBox
        Me.txtOrder_No = New System.Windows.Forms.TextBox
        Me.lblDocType = New System.Windows.Forms.Label
        Me.txtSO_No = New System.Windows.Forms.TextBox
        Me.lblSO_No = New System.Windows.Forms.Label
        Me.lblOrderDate = New System.Windows.Forms.Label
        Me.dtpOrder_Date = New System.Windows.Forms.DateTimePicker
        Me.lblOrder_No = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.TPageDetail = New System.Windows.Forms.TabPage
        Me.dgReceiptMain = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_sku_id = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_sku_desc = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_ItemStatus_Des = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_sku_qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_sku_plot = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabCtrlReceiptMain = New System.Windows.Forms.TabControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnMenu = New System.Windows.Forms.Button
        Me.TPageMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TPageDetail.SuspendLayout()
        Me.TabCtrlReceiptMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnReceipt
        '
        Me.btnReceipt.BackColor = System.Drawing.Color.DarkOrange
        Me.btnReceipt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnReceipt.ForeColor = System.Drawing.Color.White
        Me.btnReceipt.Location = New System.Drawing.Point(4, 1)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Size = New System.Drawing.Size(119, 28)
        Me.btnReceipt.TabIndex = 0
        Me.btnReceipt.Text = "รับสินค้า"
        '
        'TPageMain
        '
        Me.TPageMain.Controls.Add(Me.txtRemark)
        Me.TPageMain.Controls.Add(Me.lblSP_Remark)
        Me.TPageMain.Controls.Add(Me.Panel2)
        Me.TPageMain.Controls.Add(Me.cboDoc_Type)
        Me.TPageMain.Controls.Add(Me.txtOrder_No)
        Me.TPageMain.Controls.Add(Me.lblDocType)
        Me.TPageMain.Controls.Add(Me.txtSO_No)
        Me.TPageMain.Controls.Add(Me.lblSO_No)
        Me.TPageMain.Controls.Add(Me.lblOrderDate)
        Me.TPageMain.Controls.Add(Me.dtpOrder_Date)
        Me.TPageMain.Controls.Add(Me.lblOrder_No)
        Me.TPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TPageMain.Name = "TPageMain"
        Me.TPageMain.Size = New System.Drawing.Size(227, 219)
        Me.TPageMain.Text = "ใบรับสินค้า"
        '
        'txtRemark
        '
        Me.txtRemark.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtRemark.Location = New System.Drawing.Point(88, 169)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(136, 19)
        Me.txtRemark.TabIndex = 29
        '
        'lblSP_Remark
        '
        Me.lblSP_Remark.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSP_Remark.Location = New System.Drawing.Point(9, 172)
        Me.lblSP_Remark.Name = "lblSP_Remark"
        Me.lblSP_Remark.Size = New System.Drawing.Size(115, 20)
        Me.lblSP_Remark.Text = "หมายเหตุ WH"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.txtPO_No_LP)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtPO_Remark)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtPO_NO)
        Me.Panel2.Controls.Add(Me.lblPO_No)
        Me.Panel2.Controls.Add(Me.txtSupplier_Name)
        Me.Panel2.Controls.Add(Me.lblSupplier)
        Me.Panel2.Location = New System.Drawing.Point(2, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(225, 94)
        '
        'txtPO_No_LP
        '
        Me.txtPO_No_LP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPO_No_LP.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPO_No_LP.Location = New System.Drawing.Point(58, 26)
        Me.txtPO_No_LP.Name = "txtPO_No_LP"
        Me.txtPO_No_LP.ReadOnly = True
        Me.txtPO_No_LP.Size = New System.Drawing.Size(162, 19)
        Me.txtPO_No_LP.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(4, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 20)
        Me.Label3.Text = "PO No"
        '
        'txtPO_Remark
        '
        Me.txtPO_Remark.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPO_Remark.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPO_Remark.Location = New System.Drawing.Point(58, 70)
        Me.txtPO_Remark.Name = "txtPO_Remark"
        Me.txtPO_Remark.ReadOnly = True
        Me.txtPO_Remark.Size = New System.Drawing.Size(162, 19)
        Me.txtPO_Remark.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 20)
        Me.Label2.Text = "หมายเหตุ"
        '
        'txtPO_NO
        '
        Me.txtPO_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPO_NO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPO_NO.Location = New System.Drawing.Point(58, 4)
        Me.txtPO_NO.Name = "txtPO_NO"
        Me.txtPO_NO.ReadOnly = True
        Me.txtPO_NO.Size = New System.Drawing.Size(162, 19)
        Me.txtPO_NO.TabIndex = 6
        '
        'lblPO_No
        '
        Me.lblPO_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPO_No.Location = New System.Drawing.Point(3, 7)
        Me.lblPO_No.Name = "lblPO_No"
        Me.lblPO_No.Size = New System.Drawing.Size(52, 17)
        Me.lblPO_No.Text = "Job No"
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSupplier_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSupplier_Name.Location = New System.Drawing.Point(58, 48)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(162, 19)
        Me.txtSupplier_Name.TabIndex = 4
        '
        'lblSupplier
        '
        Me.lblSupplier.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSupplier.Location = New System.Drawing.Point(4, 49)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(37, 20)
        Me.lblSupplier.Text = "ผู้ขาย"
        '
        'cboDoc_Type
        '
        Me.cboDoc_Type.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboDoc_Type.Location = New System.Drawing.Point(88, 101)
        Me.cboDoc_Type.Name = "cboDoc_Type"
        Me.cboDoc_Type.Size = New System.Drawing.Size(136, 19)
        Me.cboDoc_Type.TabIndex = 1
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtOrder_No.Location = New System.Drawing.Point(88, 124)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.ReadOnly = True
        Me.txtOrder_No.Size = New System.Drawing.Size(136, 19)
        Me.txtOrder_No.TabIndex = 0
        '
        'lblDocType
        '
        Me.lblDocType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDocType.Location = New System.Drawing.Point(5, 101)
        Me.lblDocType.Name = "lblDocType"
        Me.lblDocType.Size = New System.Drawing.Size(100, 20)
        Me.lblDocType.Text = "ประเภทการรับ"
        '
        'txtSO_No
        '
        Me.txtSO_No.Enabled = False
        Me.txtSO_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSO_No.Location = New System.Drawing.Point(88, 191)
        Me.txtSO_No.Name = "txtSO_No"
        Me.txtSO_No.Size = New System.Drawing.Size(136, 19)
        Me.txtSO_No.TabIndex = 3
        Me.txtSO_No.Visible = False
        '
        'lblSO_No
        '
        Me.lblSO_No.Enabled = False
        Me.lblSO_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSO_No.Location = New System.Drawing.Point(9, 193)
        Me.lblSO_No.Name = "lblSO_No"
        Me.lblSO_No.Size = New System.Drawing.Size(87, 16)
        Me.lblSO_No.Text = "SO No"
        Me.lblSO_No.Visible = False
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrderDate.Location = New System.Drawing.Point(5, 149)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(77, 21)
        Me.lblOrderDate.Text = "วันที่รับ"
        '
        'dtpOrder_Date
        '
        Me.dtpOrder_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpOrder_Date.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtpOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrder_Date.Location = New System.Drawing.Point(88, 146)
        Me.dtpOrder_Date.Name = "dtpOrder_Date"
        Me.dtpOrder_Date.Size = New System.Drawing.Size(136, 20)
        Me.dtpOrder_Date.TabIndex = 2
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrder_No.Location = New System.Drawing.Point(5, 124)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(88, 20)
        Me.lblOrder_No.Text = "เลขที่ใบรับ"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(11, -3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 21)
        Me.Label1.Text = "สถานะ"
        Me.Label1.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(3, 192)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(162, 16)
        Me.lblTotal.Text = "จน. สินค้ารวม : 0"
        '
        'TPageDetail
        '
        Me.TPageDetail.Controls.Add(Me.dgReceiptMain)
        Me.TPageDetail.Controls.Add(Me.lblTotal)
        Me.TPageDetail.Location = New System.Drawing.Point(4, 22)
        Me.TPageDetail.Name = "TPageDetail"
        Me.TPageDetail.Size = New System.Drawing.Size(227, 219)
        Me.TPageDetail.Text = "รายการรับสินค้า"
        '
        'dgReceiptMain
        '
        Me.dgReceiptMain.BackgroundColor = System.Drawing.Color.White
        Me.dgReceiptMain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dgReceiptMain.Location = New System.Drawing.Point(3, 3)
        Me.dgReceiptMain.Name = "dgReceiptMain"
        Me.dgReceiptMain.Size = New System.Drawing.Size(221, 186)
        Me.dgReceiptMain.TabIndex = 2
        Me.dgReceiptMain.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_sku_id)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_sku_desc)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_ItemStatus_Des)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_sku_qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_sku_plot)
        '
        'col_sku_id
        '
        Me.col_sku_id.HeaderText = "รหัสสินค้า"
        Me.col_sku_id.MappingName = "Sku_Id"
        Me.col_sku_id.Width = 75
        '
        'col_sku_desc
        '
        Me.col_sku_desc.HeaderText = "ชื่อ"
        Me.col_sku_desc.MappingName = "SKU_Description"
        Me.col_sku_desc.Width = 120
        '
        'col_ItemStatus_Des
        '
        Me.col_ItemStatus_Des.HeaderText = "สถานะ"
        Me.col_ItemStatus_Des.MappingName = "ItemStatus_Description"
        '
        'col_sku_qty
        '
        Me.col_sku_qty.HeaderText = "จำนวน"
        Me.col_sku_qty.MappingName = "Qty"
        Me.col_sku_qty.Width = 75
        '
        'col_sku_plot
        '
        Me.col_sku_plot.HeaderText = "Lot"
        Me.col_sku_plot.MappingName = "PLot"
        Me.col_sku_plot.Width = 120
        '
        'TabCtrlReceiptMain
        '
        Me.TabCtrlReceiptMain.Controls.Add(Me.TPageMain)
        Me.TabCtrlReceiptMain.Controls.Add(Me.TPageDetail)
        Me.TabCtrlReceiptMain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabCtrlReceiptMain.Location = New System.Drawing.Point(1, 3)
        Me.TabCtrlReceiptMain.Name = "TabCtrlReceiptMain"
        Me.TabCtrlReceiptMain.SelectedIndex = 0
        Me.TabCtrlReceiptMain.Size = New System.Drawing.Size(235, 245)
        Me.TabCtrlReceiptMain.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Controls.Add(Me.btnMenu)
        Me.Panel1.Controls.Add(Me.btnReceipt)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 248)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(238, 31)
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(142, 1)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(94, 28)
        Me.btnMenu.TabIndex = 3
        Me.btnMenu.Text = "ปิด"
        '
        'LP_frmReceiptMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.TabCtrlReceiptMain)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmReceiptMain"
        Me.Text = "MAIN RECIEVE"
        Me.TPageMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TPageDetail.ResumeLayout(False)
        Me.TabCtrlReceiptMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnReceipt As System.Windows.Forms.Button
    Friend WithEvents TPageMain As System.Windows.Forms.TabPage
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents cboDoc_Type As System.Windows.Forms.ComboBox
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSO_No As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblSO_No As System.Windows.Forms.Label
    Friend WithEvents dtpOrder_Date As System.Windows.Forms.DateTimePicker
    Private WithEvents lblDocType As System.Windows.Forms.Label
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents TPageDetail As System.Windows.Forms.TabPage
    Friend WithEvents dgReceiptMain As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_sku_id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_sku_desc As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_sku_qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TabCtrlReceiptMain As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents col_sku_plot As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblPO_No As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPO_NO As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Remark As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblSP_Remark As System.Windows.Forms.Label
    Friend WithEvents txtPO_No_LP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents col_ItemStatus_Des As System.Windows.Forms.DataGridTextBoxColumn
End Class
