<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmSKU_Edit_bk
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
        Me.lblSKUID = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblSKUName = New System.Windows.Forms.Label
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtBarcode1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFlo5 = New System.Windows.Forms.TextBox
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblQtyPerPallet = New System.Windows.Forms.Label
        Me.txtQtyPerPallet = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtUnit_Width = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUnit_Length = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtUnit_Height = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtUnit_Volume = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtUnitWeight_Index = New System.Windows.Forms.TextBox
        Me.chkCheckBarcode13 = New System.Windows.Forms.CheckBox
        Me.chkIsControlAsset = New System.Windows.Forms.CheckBox
        Me.chkPack = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKUID.Location = New System.Drawing.Point(24, 16)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(55, 20)
        Me.lblSKUID.Text = "รหัสสินค้า"
        Me.lblSKUID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(85, 13)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(142, 19)
        Me.txtSKU_ID.TabIndex = 0
        Me.txtSKU_ID.TabStop = False
        '
        'lblSKUName
        '
        Me.lblSKUName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKUName.Location = New System.Drawing.Point(31, 36)
        Me.lblSKUName.Name = "lblSKUName"
        Me.lblSKUName.Size = New System.Drawing.Size(48, 20)
        Me.lblSKUName.Text = "ชื่อสินค้า"
        Me.lblSKUName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(85, 34)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(142, 19)
        Me.txtSKU_Name.TabIndex = 1
        Me.txtSKU_Name.TabStop = False
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(26, 56)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(53, 20)
        Me.lblBarcode.Text = "Barcode"
        Me.lblBarcode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBarcode1
        '
        Me.txtBarcode1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode1.Location = New System.Drawing.Point(85, 55)
        Me.txtBarcode1.Name = "txtBarcode1"
        Me.txtBarcode1.Size = New System.Drawing.Size(142, 19)
        Me.txtBarcode1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(3, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 20)
        Me.Label4.Text = "จำนวนหลักของ S/N"
        Me.Label4.Visible = False
        '
        'txtFlo5
        '
        Me.txtFlo5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtFlo5.Location = New System.Drawing.Point(83, 247)
        Me.txtFlo5.Name = "txtFlo5"
        Me.txtFlo5.Size = New System.Drawing.Size(114, 19)
        Me.txtFlo5.TabIndex = 9
        Me.txtFlo5.Text = "0"
        Me.txtFlo5.Visible = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(198, 246)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(35, 21)
        Me.btnBack.TabIndex = 12
        Me.btnBack.Text = "ปิด"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(3, 246)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(79, 21)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "บันทึก"
        '
        'lblQtyPerPallet
        '
        Me.lblQtyPerPallet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQtyPerPallet.Location = New System.Drawing.Point(3, 84)
        Me.lblQtyPerPallet.Name = "lblQtyPerPallet"
        Me.lblQtyPerPallet.Size = New System.Drawing.Size(76, 20)
        Me.lblQtyPerPallet.Text = "จำนวน/Pallet"
        Me.lblQtyPerPallet.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtQtyPerPallet
        '
        Me.txtQtyPerPallet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtQtyPerPallet.Location = New System.Drawing.Point(85, 77)
        Me.txtQtyPerPallet.Name = "txtQtyPerPallet"
        Me.txtQtyPerPallet.Size = New System.Drawing.Size(142, 19)
        Me.txtQtyPerPallet.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(18, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 20)
        Me.Label6.Text = "ก."
        '
        'txtUnit_Width
        '
        Me.txtUnit_Width.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Width.Location = New System.Drawing.Point(10, 134)
        Me.txtUnit_Width.Name = "txtUnit_Width"
        Me.txtUnit_Width.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Width.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(48, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 20)
        Me.Label7.Text = "x"
        '
        'txtUnit_Length
        '
        Me.txtUnit_Length.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Length.Location = New System.Drawing.Point(61, 134)
        Me.txtUnit_Length.Name = "txtUnit_Length"
        Me.txtUnit_Length.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Length.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(127, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 20)
        Me.Label8.Text = "ส."
        '
        'txtUnit_Height
        '
        Me.txtUnit_Height.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Height.Location = New System.Drawing.Point(116, 135)
        Me.txtUnit_Height.Name = "txtUnit_Height"
        Me.txtUnit_Height.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Height.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(100, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 20)
        Me.Label9.Text = "x"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(153, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 20)
        Me.Label10.Text = "="
        '
        'txtUnit_Volume
        '
        Me.txtUnit_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnit_Volume.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Volume.Location = New System.Drawing.Point(169, 135)
        Me.txtUnit_Volume.Name = "txtUnit_Volume"
        Me.txtUnit_Volume.ReadOnly = True
        Me.txtUnit_Volume.Size = New System.Drawing.Size(58, 19)
        Me.txtUnit_Volume.TabIndex = 7
        Me.txtUnit_Volume.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(73, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 20)
        Me.Label11.Text = "ย."
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(4, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.Text = "ปริมาตร"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(168, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 20)
        Me.Label13.Text = "ลบ.ม. (m3)"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(10, 164)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 20)
        Me.Label14.Text = "น้ำหนัก"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUnitWeight_Index
        '
        Me.txtUnitWeight_Index.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnitWeight_Index.Location = New System.Drawing.Point(85, 165)
        Me.txtUnitWeight_Index.Name = "txtUnitWeight_Index"
        Me.txtUnitWeight_Index.Size = New System.Drawing.Size(142, 19)
        Me.txtUnitWeight_Index.TabIndex = 8
        '
        'chkCheckBarcode13
        '
        Me.chkCheckBarcode13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkCheckBarcode13.ForeColor = System.Drawing.Color.Black
        Me.chkCheckBarcode13.Location = New System.Drawing.Point(3, 186)
        Me.chkCheckBarcode13.Name = "chkCheckBarcode13"
        Me.chkCheckBarcode13.Size = New System.Drawing.Size(170, 24)
        Me.chkCheckBarcode13.TabIndex = 9
        Me.chkCheckBarcode13.Text = "ไม่ใช่บาร์โค๊ดมาตรฐาน"
        '
        'chkIsControlAsset
        '
        Me.chkIsControlAsset.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkIsControlAsset.ForeColor = System.Drawing.Color.Black
        Me.chkIsControlAsset.Location = New System.Drawing.Point(3, 204)
        Me.chkIsControlAsset.Name = "chkIsControlAsset"
        Me.chkIsControlAsset.Size = New System.Drawing.Size(170, 24)
        Me.chkIsControlAsset.TabIndex = 10
        Me.chkIsControlAsset.Text = "สินค้าต้องระบุ S/N"
        '
        'chkPack
        '
        Me.chkPack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkPack.Location = New System.Drawing.Point(3, 224)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Size = New System.Drawing.Size(100, 20)
        Me.chkPack.TabIndex = 41
        Me.chkPack.Text = "Pack"
        '
        'LP_frmSKU_Edit_bk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 290)
        Me.Controls.Add(Me.chkPack)
        Me.Controls.Add(Me.chkIsControlAsset)
        Me.Controls.Add(Me.chkCheckBarcode13)
        Me.Controls.Add(Me.txtUnit_Width)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtUnit_Volume)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtUnit_Height)
        Me.Controls.Add(Me.txtUnit_Length)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtUnitWeight_Index)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtQtyPerPallet)
        Me.Controls.Add(Me.lblQtyPerPallet)
        Me.Controls.Add(Me.txtFlo5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBarcode1)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.lblSKUName)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.lblSKUID)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmSKU_Edit_bk"
        Me.Text = "SKU_EDIT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblSKUName As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarcode1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFlo5 As System.Windows.Forms.TextBox
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblQtyPerPallet As System.Windows.Forms.Label
    Friend WithEvents txtQtyPerPallet As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Width As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Length As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Height As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Volume As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtUnitWeight_Index As System.Windows.Forms.TextBox
    Friend WithEvents chkCheckBarcode13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsControlAsset As System.Windows.Forms.CheckBox
    Friend WithEvents chkPack As System.Windows.Forms.CheckBox
End Class
