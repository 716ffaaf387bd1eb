<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmAdjust_Sharp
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
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.btnSerail = New System.Windows.Forms.Button()
        Me.dgAdjust_Detail = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle()
        Me.txtLocation_Adjust_Total = New System.Windows.Forms.TextBox()
        Me.lblSlate2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnMenu = New System.Windows.Forms.Button()
        Me.sku_id = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.TabCtrlReceiptMain = New System.Windows.Forms.TabControl()
        Me.TPageMain = New System.Windows.Forms.TabPage()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.lblAdjust_Date = New System.Windows.Forms.Label()
        Me.lblTag = New System.Windows.Forms.Label()
        Me.txtAdjust_Date = New System.Windows.Forms.TextBox()
        Me.txtDocumentType = New System.Windows.Forms.TextBox()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.lblDocumentType = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtTag = New System.Windows.Forms.TextBox()
        Me.TPageDetail = New System.Windows.Forms.TabPage()
        Me.txtTag_Adjust_Remain = New System.Windows.Forms.TextBox()
        Me.lblSlate = New System.Windows.Forms.Label()
        Me.txtLocation_Adjust = New System.Windows.Forms.TextBox()
        Me.lblTag_Adjust = New System.Windows.Forms.Label()
        Me.lblLocation_Adjust = New System.Windows.Forms.Label()
        Me.txtTag_Adjust = New System.Windows.Forms.TextBox()
        Me.cboAdjust_No = New System.Windows.Forms.ComboBox()
        Me.lblAdjust_No = New System.Windows.Forms.Label()
        Me.sku_desc = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.sku_plot = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.sku_qty = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.TabCtrlReceiptMain.SuspendLayout()
        Me.TPageMain.SuspendLayout()
        Me.TPageDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "ตำแหน่ง"
        Me.DataGridTextBoxColumn1.MappingName = "Location_Alias"
        Me.DataGridTextBoxColumn1.Width = 75
        '
        'btnSerail
        '
        Me.btnSerail.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSerail.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSerail.ForeColor = System.Drawing.Color.White
        Me.btnSerail.Location = New System.Drawing.Point(5, 2)
        Me.btnSerail.Name = "btnSerail"
        Me.btnSerail.Size = New System.Drawing.Size(57, 29)
        Me.btnSerail.TabIndex = 0
        Me.btnSerail.Text = "ตรวจนับ"
        '
        'dgAdjust_Detail
        '
        Me.dgAdjust_Detail.BackgroundColor = System.Drawing.Color.White
        Me.dgAdjust_Detail.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.dgAdjust_Detail.Location = New System.Drawing.Point(2, 28)
        Me.dgAdjust_Detail.Name = "dgAdjust_Detail"
        Me.dgAdjust_Detail.Size = New System.Drawing.Size(218, 155)
        Me.dgAdjust_Detail.TabIndex = 2
        Me.dgAdjust_Detail.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn2)
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "ตรวจนับ"
        Me.DataGridTextBoxColumn2.MappingName = "STATE"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.MappingName = "Table1"
        '
        'txtLocation_Adjust_Total
        '
        Me.txtLocation_Adjust_Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLocation_Adjust_Total.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation_Adjust_Total.Location = New System.Drawing.Point(233, 3)
        Me.txtLocation_Adjust_Total.Name = "txtLocation_Adjust_Total"
        Me.txtLocation_Adjust_Total.ReadOnly = True
        Me.txtLocation_Adjust_Total.Size = New System.Drawing.Size(54, 23)
        Me.txtLocation_Adjust_Total.TabIndex = 17
        '
        'lblSlate2
        '
        Me.lblSlate2.Location = New System.Drawing.Point(220, 34)
        Me.lblSlate2.Name = "lblSlate2"
        Me.lblSlate2.Size = New System.Drawing.Size(12, 13)
        Me.lblSlate2.Text = "/"
        Me.lblSlate2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Controls.Add(Me.btnEdit)
        Me.Panel1.Controls.Add(Me.btnSerail)
        Me.Panel1.Controls.Add(Me.btnMenu)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 255)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(238, 34)
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnEdit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnEdit.ForeColor = System.Drawing.Color.White
        Me.btnEdit.Location = New System.Drawing.Point(68, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(59, 29)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "ยืนยัน"
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(173, 2)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(62, 29)
        Me.btnMenu.TabIndex = 2
        Me.btnMenu.Text = "ปิด"
        '
        'sku_id
        '
        Me.sku_id.Format = ""
        Me.sku_id.FormatInfo = Nothing
        Me.sku_id.HeaderText = "ID"
        Me.sku_id.MappingName = "sku_id"
        Me.sku_id.Width = 75
        '
        'TabCtrlReceiptMain
        '
        Me.TabCtrlReceiptMain.Controls.Add(Me.TPageMain)
        Me.TabCtrlReceiptMain.Controls.Add(Me.TPageDetail)
        Me.TabCtrlReceiptMain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabCtrlReceiptMain.Location = New System.Drawing.Point(4, 29)
        Me.TabCtrlReceiptMain.Name = "TabCtrlReceiptMain"
        Me.TabCtrlReceiptMain.SelectedIndex = 0
        Me.TabCtrlReceiptMain.Size = New System.Drawing.Size(231, 212)
        Me.TabCtrlReceiptMain.TabIndex = 1
        '
        'TPageMain
        '
        Me.TPageMain.Controls.Add(Me.lblMessage)
        Me.TPageMain.Controls.Add(Me.txtLocation)
        Me.TPageMain.Controls.Add(Me.lblAdjust_Date)
        Me.TPageMain.Controls.Add(Me.lblTag)
        Me.TPageMain.Controls.Add(Me.txtAdjust_Date)
        Me.TPageMain.Controls.Add(Me.txtDocumentType)
        Me.TPageMain.Controls.Add(Me.txtRemark)
        Me.TPageMain.Controls.Add(Me.lblDocumentType)
        Me.TPageMain.Controls.Add(Me.lblLocation)
        Me.TPageMain.Controls.Add(Me.lblRemark)
        Me.TPageMain.Controls.Add(Me.txtTag)
        Me.TPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TPageMain.Name = "TPageMain"
        Me.TPageMain.Size = New System.Drawing.Size(223, 186)
        Me.TPageMain.Text = "หน้าหลัก"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(17, 114)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(185, 39)
        Me.lblMessage.Text = "ผลการตรวจนับ..."
        Me.lblMessage.Visible = False
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.ForeColor = System.Drawing.Color.Black
        Me.txtLocation.Location = New System.Drawing.Point(106, 134)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(114, 23)
        Me.txtLocation.TabIndex = 4
        Me.txtLocation.Visible = False
        '
        'lblAdjust_Date
        '
        Me.lblAdjust_Date.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAdjust_Date.Location = New System.Drawing.Point(8, 8)
        Me.lblAdjust_Date.Name = "lblAdjust_Date"
        Me.lblAdjust_Date.Size = New System.Drawing.Size(85, 17)
        Me.lblAdjust_Date.Text = "วันที่เอกสาร"
        '
        'lblTag
        '
        Me.lblTag.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTag.Location = New System.Drawing.Point(8, 163)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(94, 16)
        Me.lblTag.Text = "Tag รวม"
        Me.lblTag.Visible = False
        '
        'txtAdjust_Date
        '
        Me.txtAdjust_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAdjust_Date.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdjust_Date.Location = New System.Drawing.Point(106, 6)
        Me.txtAdjust_Date.Name = "txtAdjust_Date"
        Me.txtAdjust_Date.ReadOnly = True
        Me.txtAdjust_Date.Size = New System.Drawing.Size(114, 23)
        Me.txtAdjust_Date.TabIndex = 3
        '
        'txtDocumentType
        '
        Me.txtDocumentType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDocumentType.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDocumentType.Location = New System.Drawing.Point(106, 30)
        Me.txtDocumentType.Name = "txtDocumentType"
        Me.txtDocumentType.ReadOnly = True
        Me.txtDocumentType.Size = New System.Drawing.Size(114, 23)
        Me.txtDocumentType.TabIndex = 3
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRemark.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtRemark.ForeColor = System.Drawing.Color.Black
        Me.txtRemark.Location = New System.Drawing.Point(106, 55)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ReadOnly = True
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(114, 47)
        Me.txtRemark.TabIndex = 0
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDocumentType.Location = New System.Drawing.Point(8, 29)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(99, 20)
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(8, 138)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(123, 15)
        Me.lblLocation.Text = "ตำแหน่ง รวม"
        Me.lblLocation.Visible = False
        '
        'lblRemark
        '
        Me.lblRemark.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemark.Location = New System.Drawing.Point(8, 55)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(65, 20)
        Me.lblRemark.Text = "หมายเหตุ"
        '
        'txtTag
        '
        Me.txtTag.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTag.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTag.ForeColor = System.Drawing.Color.Black
        Me.txtTag.Location = New System.Drawing.Point(106, 160)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.ReadOnly = True
        Me.txtTag.Size = New System.Drawing.Size(114, 23)
        Me.txtTag.TabIndex = 4
        Me.txtTag.Visible = False
        '
        'TPageDetail
        '
        Me.TPageDetail.Controls.Add(Me.dgAdjust_Detail)
        Me.TPageDetail.Controls.Add(Me.txtTag_Adjust_Remain)
        Me.TPageDetail.Controls.Add(Me.txtLocation_Adjust_Total)
        Me.TPageDetail.Controls.Add(Me.lblSlate2)
        Me.TPageDetail.Controls.Add(Me.lblSlate)
        Me.TPageDetail.Controls.Add(Me.txtLocation_Adjust)
        Me.TPageDetail.Controls.Add(Me.lblTag_Adjust)
        Me.TPageDetail.Controls.Add(Me.lblLocation_Adjust)
        Me.TPageDetail.Controls.Add(Me.txtTag_Adjust)
        Me.TPageDetail.Location = New System.Drawing.Point(4, 22)
        Me.TPageDetail.Name = "TPageDetail"
        Me.TPageDetail.Size = New System.Drawing.Size(223, 186)
        Me.TPageDetail.Text = "รายละเอียด"
        '
        'txtTag_Adjust_Remain
        '
        Me.txtTag_Adjust_Remain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTag_Adjust_Remain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtTag_Adjust_Remain.Location = New System.Drawing.Point(239, 31)
        Me.txtTag_Adjust_Remain.Name = "txtTag_Adjust_Remain"
        Me.txtTag_Adjust_Remain.ReadOnly = True
        Me.txtTag_Adjust_Remain.Size = New System.Drawing.Size(55, 19)
        Me.txtTag_Adjust_Remain.TabIndex = 18
        Me.txtTag_Adjust_Remain.Visible = False
        '
        'lblSlate
        '
        Me.lblSlate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSlate.Location = New System.Drawing.Point(221, 8)
        Me.lblSlate.Name = "lblSlate"
        Me.lblSlate.Size = New System.Drawing.Size(12, 13)
        Me.lblSlate.Text = "/"
        '
        'txtLocation_Adjust
        '
        Me.txtLocation_Adjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLocation_Adjust.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation_Adjust.Location = New System.Drawing.Point(165, 3)
        Me.txtLocation_Adjust.Name = "txtLocation_Adjust"
        Me.txtLocation_Adjust.ReadOnly = True
        Me.txtLocation_Adjust.Size = New System.Drawing.Size(54, 23)
        Me.txtLocation_Adjust.TabIndex = 12
        '
        'lblTag_Adjust
        '
        Me.lblTag_Adjust.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTag_Adjust.Location = New System.Drawing.Point(0, 34)
        Me.lblTag_Adjust.Name = "lblTag_Adjust"
        Me.lblTag_Adjust.Size = New System.Drawing.Size(148, 16)
        Me.lblTag_Adjust.Text = "จำนวน Tag / คงเหลือ"
        Me.lblTag_Adjust.Visible = False
        '
        'lblLocation_Adjust
        '
        Me.lblLocation_Adjust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation_Adjust.Location = New System.Drawing.Point(3, 7)
        Me.lblLocation_Adjust.Name = "lblLocation_Adjust"
        Me.lblLocation_Adjust.Size = New System.Drawing.Size(180, 15)
        Me.lblLocation_Adjust.Text = "ตำแหน่ง รวม /คงเหลือ"
        '
        'txtTag_Adjust
        '
        Me.txtTag_Adjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTag_Adjust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtTag_Adjust.Location = New System.Drawing.Point(159, 31)
        Me.txtTag_Adjust.Name = "txtTag_Adjust"
        Me.txtTag_Adjust.ReadOnly = True
        Me.txtTag_Adjust.Size = New System.Drawing.Size(55, 19)
        Me.txtTag_Adjust.TabIndex = 11
        Me.txtTag_Adjust.Visible = False
        '
        'cboAdjust_No
        '
        Me.cboAdjust_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboAdjust_No.Location = New System.Drawing.Point(79, 3)
        Me.cboAdjust_No.Name = "cboAdjust_No"
        Me.cboAdjust_No.Size = New System.Drawing.Size(150, 23)
        Me.cboAdjust_No.TabIndex = 0
        '
        'lblAdjust_No
        '
        Me.lblAdjust_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAdjust_No.Location = New System.Drawing.Point(5, 7)
        Me.lblAdjust_No.Name = "lblAdjust_No"
        Me.lblAdjust_No.Size = New System.Drawing.Size(85, 20)
        Me.lblAdjust_No.Text = "เลขที่เอกสาร"
        '
        'sku_desc
        '
        Me.sku_desc.Format = ""
        Me.sku_desc.FormatInfo = Nothing
        Me.sku_desc.HeaderText = "Description"
        Me.sku_desc.MappingName = "sku_description"
        Me.sku_desc.Width = 75
        '
        'sku_plot
        '
        Me.sku_plot.Format = ""
        Me.sku_plot.FormatInfo = Nothing
        Me.sku_plot.HeaderText = "Lot"
        Me.sku_plot.MappingName = "plot"
        Me.sku_plot.Width = 75
        '
        'sku_qty
        '
        Me.sku_qty.Format = ""
        Me.sku_qty.FormatInfo = Nothing
        Me.sku_qty.HeaderText = "Quantity"
        Me.sku_qty.MappingName = "qty"
        Me.sku_qty.Width = 75
        '
        'LP_frmAdjust_Sharp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboAdjust_No)
        Me.Controls.Add(Me.TabCtrlReceiptMain)
        Me.Controls.Add(Me.lblAdjust_No)
        Me.Name = "LP_frmAdjust_Sharp"
        Me.Text = "MAIN ADJUST"
        Me.Panel1.ResumeLayout(False)
        Me.TabCtrlReceiptMain.ResumeLayout(False)
        Me.TPageMain.ResumeLayout(False)
        Me.TPageDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSerail As System.Windows.Forms.Button
    Friend WithEvents dgAdjust_Detail As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents txtLocation_Adjust_Total As System.Windows.Forms.TextBox
    Friend WithEvents lblSlate2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents sku_id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TabCtrlReceiptMain As System.Windows.Forms.TabControl
    Friend WithEvents TPageMain As System.Windows.Forms.TabPage
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents cboAdjust_No As System.Windows.Forms.ComboBox
    Friend WithEvents lblAdjust_Date As System.Windows.Forms.Label
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents lblAdjust_No As System.Windows.Forms.Label
    Friend WithEvents txtAdjust_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtDocumentType As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents txtTag As System.Windows.Forms.TextBox
    Friend WithEvents TPageDetail As System.Windows.Forms.TabPage
    Friend WithEvents txtTag_Adjust_Remain As System.Windows.Forms.TextBox
    Friend WithEvents lblSlate As System.Windows.Forms.Label
    Friend WithEvents txtLocation_Adjust As System.Windows.Forms.TextBox
    Friend WithEvents lblTag_Adjust As System.Windows.Forms.Label
    Friend WithEvents lblLocation_Adjust As System.Windows.Forms.Label
    Friend WithEvents txtTag_Adjust As System.Windows.Forms.TextBox
    Friend WithEvents sku_desc As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents sku_plot As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents sku_qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
