<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmRelocateItem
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
    Private mainMenu1 As System.Windows.Forms.MainMenu
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSKUID = New System.Windows.Forms.Label
        Me.lblDesc = New System.Windows.Forms.Label
        Me.lblOldLoc = New System.Windows.Forms.Label
        Me.lblNewLoc = New System.Windows.Forms.Label
        Me.txtSku_ID = New System.Windows.Forms.TextBox
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.txtOldLocation = New System.Windows.Forms.TextBox
        Me.txtNewLocation = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblSuccess = New System.Windows.Forms.Label
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtNewQty = New System.Windows.Forms.TextBox
        Me.lblPackage = New System.Windows.Forms.Label
        Me.cboOldItemStatus = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboNewItemStatus = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOldQty = New System.Windows.Forms.TextBox
        Me.cboDocument_Type = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKUID.Location = New System.Drawing.Point(5, 109)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(55, 14)
        Me.lblSKUID.Text = "รหัสสินค้า"
        '
        'lblDesc
        '
        Me.lblDesc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesc.Location = New System.Drawing.Point(5, 131)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(48, 14)
        Me.lblDesc.Text = "ชื่อสินค้า"
        '
        'lblOldLoc
        '
        Me.lblOldLoc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOldLoc.Location = New System.Drawing.Point(6, 43)
        Me.lblOldLoc.Name = "lblOldLoc"
        Me.lblOldLoc.Size = New System.Drawing.Size(60, 14)
        Me.lblOldLoc.Text = "ตำแหน่ง"
        '
        'lblNewLoc
        '
        Me.lblNewLoc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNewLoc.Location = New System.Drawing.Point(5, 218)
        Me.lblNewLoc.Name = "lblNewLoc"
        Me.lblNewLoc.Size = New System.Drawing.Size(68, 14)
        Me.lblNewLoc.Text = "ตำแหน่งใหม่"
        '
        'txtSku_ID
        '
        Me.txtSku_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSku_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSku_ID.Location = New System.Drawing.Point(83, 107)
        Me.txtSku_ID.Name = "txtSku_ID"
        Me.txtSku_ID.ReadOnly = True
        Me.txtSku_ID.Size = New System.Drawing.Size(149, 19)
        Me.txtSku_ID.TabIndex = 3
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(83, 128)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(149, 19)
        Me.txtSKU_Name.TabIndex = 4
        '
        'txtOldLocation
        '
        Me.txtOldLocation.BackColor = System.Drawing.Color.White
        Me.txtOldLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtOldLocation.Location = New System.Drawing.Point(83, 44)
        Me.txtOldLocation.Name = "txtOldLocation"
        Me.txtOldLocation.Size = New System.Drawing.Size(149, 19)
        Me.txtOldLocation.TabIndex = 1
        '
        'txtNewLocation
        '
        Me.txtNewLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNewLocation.Location = New System.Drawing.Point(82, 218)
        Me.txtNewLocation.Name = "txtNewLocation"
        Me.txtNewLocation.Size = New System.Drawing.Size(148, 19)
        Me.txtNewLocation.TabIndex = 5
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Location = New System.Drawing.Point(5, 88)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(76, 14)
        Me.lblStatus.Text = "สถานะปัจจุบัน"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(90, 243)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(82, 21)
        Me.btnBack.TabIndex = 9
        Me.btnBack.Text = "ปิด"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(4, 243)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 21)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "บันทึก"
        '
        'lblSuccess
        '
        Me.lblSuccess.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSuccess.ForeColor = System.Drawing.Color.Red
        Me.lblSuccess.Location = New System.Drawing.Point(15, 4)
        Me.lblSuccess.Name = "lblSuccess"
        Me.lblSuccess.Size = New System.Drawing.Size(208, 14)
        Me.lblSuccess.Text = "ย้ายสินค้าเรียบร้อย!"
        Me.lblSuccess.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblSuccess.Visible = False
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(4, 68)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(55, 14)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(83, 65)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(148, 19)
        Me.txtBarcode.TabIndex = 0
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQty.Location = New System.Drawing.Point(5, 198)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(48, 20)
        Me.lblQty.Text = "จน.ย้าย"
        '
        'txtNewQty
        '
        Me.txtNewQty.BackColor = System.Drawing.Color.White
        Me.txtNewQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtNewQty.Location = New System.Drawing.Point(83, 196)
        Me.txtNewQty.Name = "txtNewQty"
        Me.txtNewQty.Size = New System.Drawing.Size(110, 19)
        Me.txtNewQty.TabIndex = 8
        '
        'lblPackage
        '
        Me.lblPackage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPackage.Location = New System.Drawing.Point(195, 153)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(35, 20)
        Me.lblPackage.Text = "หน่วย"
        '
        'cboOldItemStatus
        '
        Me.cboOldItemStatus.BackColor = System.Drawing.Color.White
        Me.cboOldItemStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboOldItemStatus.Location = New System.Drawing.Point(83, 85)
        Me.cboOldItemStatus.Name = "cboOldItemStatus"
        Me.cboOldItemStatus.Size = New System.Drawing.Size(149, 19)
        Me.cboOldItemStatus.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(5, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 14)
        Me.Label1.Text = "สถานะใหม่"
        '
        'cboNewItemStatus
        '
        Me.cboNewItemStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboNewItemStatus.Location = New System.Drawing.Point(83, 151)
        Me.cboNewItemStatus.Name = "cboNewItemStatus"
        Me.cboNewItemStatus.Size = New System.Drawing.Size(110, 19)
        Me.cboNewItemStatus.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.Text = "จน.ทั้งหมด"
        '
        'txtOldQty
        '
        Me.txtOldQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOldQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtOldQty.Location = New System.Drawing.Point(83, 174)
        Me.txtOldQty.Name = "txtOldQty"
        Me.txtOldQty.ReadOnly = True
        Me.txtOldQty.Size = New System.Drawing.Size(110, 19)
        Me.txtOldQty.TabIndex = 7
        '
        'cboDocument_Type
        '
        Me.cboDocument_Type.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cboDocument_Type.Location = New System.Drawing.Point(83, 22)
        Me.cboDocument_Type.Name = "cboDocument_Type"
        Me.cboDocument_Type.Size = New System.Drawing.Size(148, 19)
        Me.cboDocument_Type.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(5, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 14)
        Me.Label3.Text = "ประเภทโอน"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(178, 243)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(56, 21)
        Me.btnClear.TabIndex = 36
        Me.btnClear.Text = "ล้างข้อมูล"
        '
        'LP_frmRelocateItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(238, 275)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.cboDocument_Type)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNewQty)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboNewItemStatus)
        Me.Controls.Add(Me.cboOldItemStatus)
        Me.Controls.Add(Me.lblPackage)
        Me.Controls.Add(Me.lblSuccess)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtNewLocation)
        Me.Controls.Add(Me.txtOldLocation)
        Me.Controls.Add(Me.txtOldQty)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.txtSku_ID)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblNewLoc)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblOldLoc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.lblSKUID)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmRelocateItem"
        Me.Text = "TRANFER SKU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblOldLoc As System.Windows.Forms.Label
    Friend WithEvents lblNewLoc As System.Windows.Forms.Label
    Friend WithEvents txtSku_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtOldLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtNewLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblSuccess As System.Windows.Forms.Label
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtNewQty As System.Windows.Forms.TextBox
    Friend WithEvents lblPackage As System.Windows.Forms.Label
    Friend WithEvents cboOldItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboNewItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOldQty As System.Windows.Forms.TextBox
    Friend WithEvents cboDocument_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
End Class
