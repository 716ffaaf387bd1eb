<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmAdjustDetail_Sharp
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
        Me.txtAdjust_Unit = New System.Windows.Forms.TextBox
        Me.lblAdjust_Unit = New System.Windows.Forms.Label
        Me.txtPlot = New System.Windows.Forms.TextBox
        Me.txtAdjust_Qty = New System.Windows.Forms.TextBox
        Me.txtOrder_Date = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.cboTag = New System.Windows.Forms.ComboBox
        Me.txtSys_Qty = New System.Windows.Forms.TextBox
        Me.lblSys_Qty = New System.Windows.Forms.Label
        Me.txtSys_Unit = New System.Windows.Forms.TextBox
        Me.lblSys_Unit = New System.Windows.Forms.Label
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblLot = New System.Windows.Forms.Label
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblTag = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblAdjust_Qty = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblMessage = New System.Windows.Forms.Label
        Me.txtItemStatus = New System.Windows.Forms.TextBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnNoList = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.dgAdjust_Detail = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAdjust_Unit
        '
        Me.txtAdjust_Unit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAdjust_Unit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdjust_Unit.Location = New System.Drawing.Point(186, 125)
        Me.txtAdjust_Unit.Name = "txtAdjust_Unit"
        Me.txtAdjust_Unit.ReadOnly = True
        Me.txtAdjust_Unit.Size = New System.Drawing.Size(38, 23)
        Me.txtAdjust_Unit.TabIndex = 35
        Me.txtAdjust_Unit.TabStop = False
        '
        'lblAdjust_Unit
        '
        Me.lblAdjust_Unit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAdjust_Unit.Location = New System.Drawing.Point(139, 130)
        Me.lblAdjust_Unit.Name = "lblAdjust_Unit"
        Me.lblAdjust_Unit.Size = New System.Drawing.Size(47, 15)
        Me.lblAdjust_Unit.Text = "หน่วย"
        '
        'txtPlot
        '
        Me.txtPlot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlot.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtPlot.Location = New System.Drawing.Point(126, 190)
        Me.txtPlot.Name = "txtPlot"
        Me.txtPlot.ReadOnly = True
        Me.txtPlot.Size = New System.Drawing.Size(78, 23)
        Me.txtPlot.TabIndex = 31
        Me.txtPlot.TabStop = False
        Me.txtPlot.Visible = False
        '
        'txtAdjust_Qty
        '
        Me.txtAdjust_Qty.BackColor = System.Drawing.Color.White
        Me.txtAdjust_Qty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAdjust_Qty.Location = New System.Drawing.Point(77, 125)
        Me.txtAdjust_Qty.Name = "txtAdjust_Qty"
        Me.txtAdjust_Qty.Size = New System.Drawing.Size(56, 23)
        Me.txtAdjust_Qty.TabIndex = 32
        '
        'txtOrder_Date
        '
        Me.txtOrder_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOrder_Date.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtOrder_Date.Location = New System.Drawing.Point(109, 186)
        Me.txtOrder_Date.Name = "txtOrder_Date"
        Me.txtOrder_Date.ReadOnly = True
        Me.txtOrder_Date.Size = New System.Drawing.Size(65, 23)
        Me.txtOrder_Date.TabIndex = 30
        Me.txtOrder_Date.TabStop = False
        Me.txtOrder_Date.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 214)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 30)
        Me.btnSave.TabIndex = 38
        Me.btnSave.Text = "บันทึก"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(136, 215)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(88, 30)
        Me.btnBack.TabIndex = 39
        Me.btnBack.Text = "ปิด"
        '
        'cboTag
        '
        Me.cboTag.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboTag.Location = New System.Drawing.Point(4, 218)
        Me.cboTag.Name = "cboTag"
        Me.cboTag.Size = New System.Drawing.Size(212, 23)
        Me.cboTag.TabIndex = 27
        Me.cboTag.Visible = False
        '
        'txtSys_Qty
        '
        Me.txtSys_Qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSys_Qty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSys_Qty.Location = New System.Drawing.Point(77, 186)
        Me.txtSys_Qty.Name = "txtSys_Qty"
        Me.txtSys_Qty.ReadOnly = True
        Me.txtSys_Qty.Size = New System.Drawing.Size(97, 23)
        Me.txtSys_Qty.TabIndex = 33
        Me.txtSys_Qty.TabStop = False
        Me.txtSys_Qty.Visible = False
        '
        'lblSys_Qty
        '
        Me.lblSys_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSys_Qty.Location = New System.Drawing.Point(3, 191)
        Me.lblSys_Qty.Name = "lblSys_Qty"
        Me.lblSys_Qty.Size = New System.Drawing.Size(78, 14)
        Me.lblSys_Qty.Text = "จน.ในระบบ"
        Me.lblSys_Qty.Visible = False
        '
        'txtSys_Unit
        '
        Me.txtSys_Unit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSys_Unit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSys_Unit.Location = New System.Drawing.Point(229, 186)
        Me.txtSys_Unit.Name = "txtSys_Unit"
        Me.txtSys_Unit.ReadOnly = True
        Me.txtSys_Unit.Size = New System.Drawing.Size(82, 23)
        Me.txtSys_Unit.TabIndex = 37
        Me.txtSys_Unit.TabStop = False
        Me.txtSys_Unit.Visible = False
        '
        'lblSys_Unit
        '
        Me.lblSys_Unit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSys_Unit.Location = New System.Drawing.Point(186, 192)
        Me.lblSys_Unit.Name = "lblSys_Unit"
        Me.lblSys_Unit.Size = New System.Drawing.Size(47, 13)
        Me.lblSys_Unit.Text = "หน่วย"
        Me.lblSys_Unit.Visible = False
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrder_Date.Location = New System.Drawing.Point(35, 192)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(67, 13)
        Me.lblOrder_Date.Text = "วันที่รับ"
        Me.lblOrder_Date.Visible = False
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.Location = New System.Drawing.Point(3, 80)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(55, 19)
        Me.lblName.Text = "ชื่อสินค้า"
        '
        'lblLot
        '
        Me.lblLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLot.Location = New System.Drawing.Point(52, 196)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(44, 13)
        Me.lblLot.Text = "Lot"
        Me.lblLot.Visible = False
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSku_Name.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSku_Name.Location = New System.Drawing.Point(77, 75)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(147, 23)
        Me.txtSku_Name.TabIndex = 29
        Me.txtSku_Name.TabStop = False
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(77, 25)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(147, 23)
        Me.txtBarcode.TabIndex = 26
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(3, 30)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(44, 18)
        Me.lblBarcode.Text = "Model"
        '
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtModel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtModel.Location = New System.Drawing.Point(77, 50)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.ReadOnly = True
        Me.txtModel.Size = New System.Drawing.Size(147, 23)
        Me.txtModel.TabIndex = 28
        Me.txtModel.TabStop = False
        '
        'lblModel
        '
        Me.lblModel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblModel.Location = New System.Drawing.Point(4, 53)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(62, 20)
        Me.lblModel.Text = "รหัสสินค้า"
        '
        'lblTag
        '
        Me.lblTag.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTag.Location = New System.Drawing.Point(3, 219)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(44, 20)
        Me.lblTag.Text = "TAG"
        Me.lblTag.Visible = False
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.Color.White
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(77, 0)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(147, 23)
        Me.txtLocation.TabIndex = 25
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(3, 3)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(55, 20)
        Me.lblLocation.Text = "ตำแหน่ง"
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblItemStatus.Location = New System.Drawing.Point(3, 102)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(44, 22)
        Me.lblItemStatus.Text = "สถานะ"
        '
        'lblAdjust_Qty
        '
        Me.lblAdjust_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAdjust_Qty.Location = New System.Drawing.Point(3, 130)
        Me.lblAdjust_Qty.Name = "lblAdjust_Qty"
        Me.lblAdjust_Qty.Size = New System.Drawing.Size(68, 14)
        Me.lblAdjust_Qty.Text = "จน.ตรวจนับ"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(235, 273)
        Me.TabControl1.TabIndex = 51
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblMessage)
        Me.TabPage1.Controls.Add(Me.txtAdjust_Qty)
        Me.TabPage1.Controls.Add(Me.btnSave)
        Me.TabPage1.Controls.Add(Me.lblLocation)
        Me.TabPage1.Controls.Add(Me.txtAdjust_Unit)
        Me.TabPage1.Controls.Add(Me.lblAdjust_Unit)
        Me.TabPage1.Controls.Add(Me.lblItemStatus)
        Me.TabPage1.Controls.Add(Me.txtPlot)
        Me.TabPage1.Controls.Add(Me.txtLocation)
        Me.TabPage1.Controls.Add(Me.lblTag)
        Me.TabPage1.Controls.Add(Me.lblModel)
        Me.TabPage1.Controls.Add(Me.txtOrder_Date)
        Me.TabPage1.Controls.Add(Me.txtModel)
        Me.TabPage1.Controls.Add(Me.lblBarcode)
        Me.TabPage1.Controls.Add(Me.btnBack)
        Me.TabPage1.Controls.Add(Me.txtBarcode)
        Me.TabPage1.Controls.Add(Me.cboTag)
        Me.TabPage1.Controls.Add(Me.txtSku_Name)
        Me.TabPage1.Controls.Add(Me.txtSys_Qty)
        Me.TabPage1.Controls.Add(Me.lblLot)
        Me.TabPage1.Controls.Add(Me.lblSys_Qty)
        Me.TabPage1.Controls.Add(Me.lblName)
        Me.TabPage1.Controls.Add(Me.txtSys_Unit)
        Me.TabPage1.Controls.Add(Me.lblOrder_Date)
        Me.TabPage1.Controls.Add(Me.lblSys_Unit)
        Me.TabPage1.Controls.Add(Me.lblAdjust_Qty)
        Me.TabPage1.Controls.Add(Me.txtItemStatus)
        Me.TabPage1.Controls.Add(Me.cboItemStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(227, 247)
        Me.TabPage1.Text = "นับสินค้า"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(4, 152)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(170, 39)
        Me.lblMessage.Text = "ผลการตรวจนับ..."
        Me.lblMessage.Visible = False
        '
        'txtItemStatus
        '
        Me.txtItemStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtItemStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtItemStatus.Location = New System.Drawing.Point(77, 98)
        Me.txtItemStatus.Name = "txtItemStatus"
        Me.txtItemStatus.ReadOnly = True
        Me.txtItemStatus.Size = New System.Drawing.Size(147, 23)
        Me.txtItemStatus.TabIndex = 29
        Me.txtItemStatus.TabStop = False
        '
        'cboItemStatus
        '
        Me.cboItemStatus.Location = New System.Drawing.Point(77, 98)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(147, 23)
        Me.cboItemStatus.TabIndex = 51
        Me.cboItemStatus.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnNoList)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.dgAdjust_Detail)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(227, 247)
        Me.TabPage2.Text = "รายละเอียด"
        '
        'btnNoList
        '
        Me.btnNoList.BackColor = System.Drawing.Color.DarkOrange
        Me.btnNoList.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnNoList.ForeColor = System.Drawing.Color.White
        Me.btnNoList.Location = New System.Drawing.Point(6, 214)
        Me.btnNoList.Name = "btnNoList"
        Me.btnNoList.Size = New System.Drawing.Size(96, 30)
        Me.btnNoList.TabIndex = 39
        Me.btnNoList.Text = "ไม่พบรายการ"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(128, 214)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 30)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "แสดงรายการ"
        '
        'dgAdjust_Detail
        '
        Me.dgAdjust_Detail.BackgroundColor = System.Drawing.Color.White
        Me.dgAdjust_Detail.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.dgAdjust_Detail.Location = New System.Drawing.Point(6, 3)
        Me.dgAdjust_Detail.Name = "dgAdjust_Detail"
        Me.dgAdjust_Detail.Size = New System.Drawing.Size(218, 205)
        Me.dgAdjust_Detail.TabIndex = 3
        Me.dgAdjust_Detail.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn4)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "ตรวจนับ"
        Me.DataGridTextBoxColumn4.MappingName = "STATE"
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "ตำแหน่ง"
        Me.DataGridTextBoxColumn1.MappingName = "Location_Alias"
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "รหัสสินค้า"
        Me.DataGridTextBoxColumn2.MappingName = "Sku_Id"
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "สถานะ"
        Me.DataGridTextBoxColumn3.MappingName = "ItemStatus_Id"
        '
        'LP_frmAdjustDetail_Sharp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "LP_frmAdjustDetail_Sharp"
        Me.Text = "SAVE ADJUST"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAdjust_Unit As System.Windows.Forms.TextBox
    Friend WithEvents lblAdjust_Unit As System.Windows.Forms.Label
    Friend WithEvents txtPlot As System.Windows.Forms.TextBox
    Friend WithEvents txtAdjust_Qty As System.Windows.Forms.TextBox
    Friend WithEvents txtOrder_Date As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents cboTag As System.Windows.Forms.ComboBox
    Friend WithEvents txtSys_Qty As System.Windows.Forms.TextBox
    Friend WithEvents lblSys_Qty As System.Windows.Forms.Label
    Friend WithEvents txtSys_Unit As System.Windows.Forms.TextBox
    Friend WithEvents lblSys_Unit As System.Windows.Forms.Label
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents txtSku_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblAdjust_Qty As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgAdjust_Detail As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnNoList As System.Windows.Forms.Button
    Friend WithEvents txtItemStatus As System.Windows.Forms.TextBox
End Class
