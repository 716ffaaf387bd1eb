<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelocateItem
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
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtNewQty = New System.Windows.Forms.TextBox
        Me.lblPackage = New System.Windows.Forms.Label
        Me.cboNewItemStatus = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOldQty = New System.Windows.Forms.TextBox
        Me.cboDocument_Type = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.cboOldItemStatus = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnFindLocation = New System.Windows.Forms.Button
        Me.txtPLot = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKUID.Location = New System.Drawing.Point(18, 105)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(55, 14)
        Me.lblSKUID.Text = "รหัสสินค้า"
        '
        'lblDesc
        '
        Me.lblDesc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesc.Location = New System.Drawing.Point(25, 130)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(48, 14)
        Me.lblDesc.Text = "ชื่อสินค้า"
        '
        'lblOldLoc
        '
        Me.lblOldLoc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOldLoc.Location = New System.Drawing.Point(25, 56)
        Me.lblOldLoc.Name = "lblOldLoc"
        Me.lblOldLoc.Size = New System.Drawing.Size(60, 14)
        Me.lblOldLoc.Text = "ตำแหน่ง"
        '
        'lblNewLoc
        '
        Me.lblNewLoc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNewLoc.Location = New System.Drawing.Point(6, 224)
        Me.lblNewLoc.Name = "lblNewLoc"
        Me.lblNewLoc.Size = New System.Drawing.Size(68, 14)
        Me.lblNewLoc.Text = "ตำแหน่งใหม่"
        '
        'txtSku_ID
        '
        Me.txtSku_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSku_ID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSku_ID.Location = New System.Drawing.Point(74, 100)
        Me.txtSku_ID.Name = "txtSku_ID"
        Me.txtSku_ID.ReadOnly = True
        Me.txtSku_ID.Size = New System.Drawing.Size(162, 27)
        Me.txtSku_ID.TabIndex = 3
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(74, 123)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(162, 27)
        Me.txtSKU_Name.TabIndex = 4
        '
        'txtOldLocation
        '
        Me.txtOldLocation.BackColor = System.Drawing.Color.White
        Me.txtOldLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtOldLocation.Location = New System.Drawing.Point(74, 52)
        Me.txtOldLocation.Name = "txtOldLocation"
        Me.txtOldLocation.Size = New System.Drawing.Size(70, 27)
        Me.txtOldLocation.TabIndex = 1
        '
        'txtNewLocation
        '
        Me.txtNewLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtNewLocation.Location = New System.Drawing.Point(74, 220)
        Me.txtNewLocation.Name = "txtNewLocation"
        Me.txtNewLocation.Size = New System.Drawing.Size(83, 27)
        Me.txtNewLocation.TabIndex = 5
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.Location = New System.Drawing.Point(22, 154)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(76, 14)
        Me.lblStatus.Text = "สถานะ"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(127, 243)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(109, 30)
        Me.btnBack.TabIndex = 9
        Me.btnBack.Text = "ปิด"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 243)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(118, 30)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "บันทึก"
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(22, 80)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(55, 14)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(74, 76)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(162, 27)
        Me.txtBarcode.TabIndex = 0
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQty.Location = New System.Drawing.Point(22, 200)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(57, 20)
        Me.lblQty.Text = "จน.ที่ย้าย"
        '
        'txtNewQty
        '
        Me.txtNewQty.BackColor = System.Drawing.Color.White
        Me.txtNewQty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtNewQty.Location = New System.Drawing.Point(74, 196)
        Me.txtNewQty.Name = "txtNewQty"
        Me.txtNewQty.Size = New System.Drawing.Size(83, 27)
        Me.txtNewQty.TabIndex = 8
        '
        'lblPackage
        '
        Me.lblPackage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPackage.Location = New System.Drawing.Point(168, 176)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(67, 20)
        Me.lblPackage.Text = "หน่วย"
        '
        'cboNewItemStatus
        '
        Me.cboNewItemStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboNewItemStatus.Location = New System.Drawing.Point(168, 148)
        Me.cboNewItemStatus.Name = "cboNewItemStatus"
        Me.cboNewItemStatus.Size = New System.Drawing.Size(67, 27)
        Me.cboNewItemStatus.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(14, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.Text = "จน.ทั้งหมด"
        '
        'txtOldQty
        '
        Me.txtOldQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOldQty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtOldQty.Location = New System.Drawing.Point(74, 172)
        Me.txtOldQty.Name = "txtOldQty"
        Me.txtOldQty.ReadOnly = True
        Me.txtOldQty.Size = New System.Drawing.Size(83, 27)
        Me.txtOldQty.TabIndex = 7
        '
        'cboDocument_Type
        '
        Me.cboDocument_Type.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboDocument_Type.Location = New System.Drawing.Point(74, 3)
        Me.cboDocument_Type.Name = "cboDocument_Type"
        Me.cboDocument_Type.Size = New System.Drawing.Size(118, 27)
        Me.cboDocument_Type.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(8, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 14)
        Me.Label3.Text = "ประเภทโอน"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(191, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(45, 24)
        Me.btnClear.TabIndex = 36
        Me.btnClear.Text = "Clear"
        '
        'cboOldItemStatus
        '
        Me.cboOldItemStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboOldItemStatus.Location = New System.Drawing.Point(73, 147)
        Me.cboOldItemStatus.Name = "cboOldItemStatus"
        Me.cboOldItemStatus.Size = New System.Drawing.Size(71, 27)
        Me.cboOldItemStatus.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(144, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.Text = ">>"
        '
        'cboCustomer
        '
        Me.cboCustomer.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboCustomer.Location = New System.Drawing.Point(74, 27)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(161, 27)
        Me.cboCustomer.TabIndex = 76
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(6, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 14)
        Me.Label4.Text = "เจ้าของสินค้า"
        '
        'btnFindLocation
        '
        Me.btnFindLocation.BackColor = System.Drawing.Color.DarkOrange
        Me.btnFindLocation.ForeColor = System.Drawing.Color.White
        Me.btnFindLocation.Location = New System.Drawing.Point(158, 196)
        Me.btnFindLocation.Name = "btnFindLocation"
        Me.btnFindLocation.Size = New System.Drawing.Size(78, 47)
        Me.btnFindLocation.TabIndex = 89
        Me.btnFindLocation.Text = "หาที่ว่าง"
        '
        'txtPLot
        '
        Me.txtPLot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPLot.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtPLot.Location = New System.Drawing.Point(144, 52)
        Me.txtPLot.Name = "txtPLot"
        Me.txtPLot.ReadOnly = True
        Me.txtPLot.Size = New System.Drawing.Size(91, 27)
        Me.txtPLot.TabIndex = 102
        '
        'frmRelocateItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(238, 275)
        Me.Controls.Add(Me.txtPLot)
        Me.Controls.Add(Me.btnFindLocation)
        Me.Controls.Add(Me.cboCustomer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboOldItemStatus)
        Me.Controls.Add(Me.cboNewItemStatus)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.cboDocument_Type)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNewQty)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblPackage)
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
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "frmRelocateItem"
        Me.Text = "โอนย้าย"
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
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtNewQty As System.Windows.Forms.TextBox
    Friend WithEvents lblPackage As System.Windows.Forms.Label
    Friend WithEvents cboNewItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOldQty As System.Windows.Forms.TextBox
    Friend WithEvents cboDocument_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents cboOldItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnFindLocation As System.Windows.Forms.Button
    Friend WithEvents txtPLot As System.Windows.Forms.TextBox
End Class
