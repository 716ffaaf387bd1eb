<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LP_frmSKU_Edit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.chkCheckBarcode13 = New System.Windows.Forms.CheckBox
        Me.chkPack = New System.Windows.Forms.CheckBox
        Me.chkIsControlAsset = New System.Windows.Forms.CheckBox
        Me.txtUnit_Volume = New System.Windows.Forms.TextBox
        Me.btnMapping = New System.Windows.Forms.Button
        Me.txtQtyPerPallet = New System.Windows.Forms.TextBox
        Me.txtUnitWeight_Index = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblSKUID = New System.Windows.Forms.Label
        Me.txtUnit_Height = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtUnit_Width = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtUnit_Length = New System.Windows.Forms.TextBox
        Me.lblSKUName = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblQtyPerPallet = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lbl_count = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnDel = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grdBarcodeMapping = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnBack = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(232, 240)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.txtSKU_ID)
        Me.TabPage1.Controls.Add(Me.txtSKU_Name)
        Me.TabPage1.Controls.Add(Me.chkCheckBarcode13)
        Me.TabPage1.Controls.Add(Me.chkPack)
        Me.TabPage1.Controls.Add(Me.chkIsControlAsset)
        Me.TabPage1.Controls.Add(Me.txtUnit_Volume)
        Me.TabPage1.Controls.Add(Me.btnMapping)
        Me.TabPage1.Controls.Add(Me.txtQtyPerPallet)
        Me.TabPage1.Controls.Add(Me.txtUnitWeight_Index)
        Me.TabPage1.Controls.Add(Me.btnSave)
        Me.TabPage1.Controls.Add(Me.lblSKUID)
        Me.TabPage1.Controls.Add(Me.txtUnit_Height)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtUnit_Width)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtUnit_Length)
        Me.TabPage1.Controls.Add(Me.lblSKUName)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblQtyPerPallet)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(224, 211)
        Me.TabPage1.Text = "สินค้า"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(75, 3)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(138, 22)
        Me.txtSKU_ID.TabIndex = 37
        Me.txtSKU_ID.TabStop = False
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(75, 28)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(138, 22)
        Me.txtSKU_Name.TabIndex = 38
        Me.txtSKU_Name.TabStop = False
        '
        'chkCheckBarcode13
        '
        Me.chkCheckBarcode13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkCheckBarcode13.ForeColor = System.Drawing.Color.Black
        Me.chkCheckBarcode13.Location = New System.Drawing.Point(71, 1)
        Me.chkCheckBarcode13.Name = "chkCheckBarcode13"
        Me.chkCheckBarcode13.Size = New System.Drawing.Size(60, 24)
        Me.chkCheckBarcode13.TabIndex = 58
        Me.chkCheckBarcode13.Text = "ไม่ใช่บาร์โค๊ดมาตรฐาน"
        Me.chkCheckBarcode13.Visible = False
        '
        'chkPack
        '
        Me.chkPack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkPack.Location = New System.Drawing.Point(151, 2)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Size = New System.Drawing.Size(69, 20)
        Me.chkPack.TabIndex = 60
        Me.chkPack.Text = "Pack"
        Me.chkPack.Visible = False
        '
        'chkIsControlAsset
        '
        Me.chkIsControlAsset.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkIsControlAsset.ForeColor = System.Drawing.Color.Black
        Me.chkIsControlAsset.Location = New System.Drawing.Point(123, 25)
        Me.chkIsControlAsset.Name = "chkIsControlAsset"
        Me.chkIsControlAsset.Size = New System.Drawing.Size(45, 24)
        Me.chkIsControlAsset.TabIndex = 59
        Me.chkIsControlAsset.Text = "สินค้าต้องระบุ S/N"
        Me.chkIsControlAsset.Visible = False
        '
        'txtUnit_Volume
        '
        Me.txtUnit_Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnit_Volume.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Volume.Location = New System.Drawing.Point(166, 98)
        Me.txtUnit_Volume.Name = "txtUnit_Volume"
        Me.txtUnit_Volume.ReadOnly = True
        Me.txtUnit_Volume.Size = New System.Drawing.Size(47, 19)
        Me.txtUnit_Volume.TabIndex = 43
        Me.txtUnit_Volume.TabStop = False
        '
        'btnMapping
        '
        Me.btnMapping.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMapping.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMapping.ForeColor = System.Drawing.Color.White
        Me.btnMapping.Location = New System.Drawing.Point(45, 171)
        Me.btnMapping.Name = "btnMapping"
        Me.btnMapping.Size = New System.Drawing.Size(138, 37)
        Me.btnMapping.TabIndex = 46
        Me.btnMapping.Text = "Mapping Barcode"
        Me.btnMapping.Visible = False
        '
        'txtQtyPerPallet
        '
        Me.txtQtyPerPallet.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtQtyPerPallet.Location = New System.Drawing.Point(82, 55)
        Me.txtQtyPerPallet.Name = "txtQtyPerPallet"
        Me.txtQtyPerPallet.Size = New System.Drawing.Size(41, 22)
        Me.txtQtyPerPallet.TabIndex = 39
        '
        'txtUnitWeight_Index
        '
        Me.txtUnitWeight_Index.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtUnitWeight_Index.Location = New System.Drawing.Point(171, 55)
        Me.txtUnitWeight_Index.Name = "txtUnitWeight_Index"
        Me.txtUnitWeight_Index.Size = New System.Drawing.Size(42, 22)
        Me.txtUnitWeight_Index.TabIndex = 44
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(65, 133)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 32)
        Me.btnSave.TabIndex = 45
        Me.btnSave.Text = "บันทึก"
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSKUID.Location = New System.Drawing.Point(11, 3)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(72, 20)
        Me.lblSKUID.Text = "รหัสสินค้า"
        '
        'txtUnit_Height
        '
        Me.txtUnit_Height.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Height.Location = New System.Drawing.Point(120, 98)
        Me.txtUnit_Height.Name = "txtUnit_Height"
        Me.txtUnit_Height.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Height.TabIndex = 42
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(172, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 20)
        Me.Label13.Text = "ลบ.ม. (m3)"
        '
        'txtUnit_Width
        '
        Me.txtUnit_Width.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Width.Location = New System.Drawing.Point(14, 98)
        Me.txtUnit_Width.Name = "txtUnit_Width"
        Me.txtUnit_Width.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Width.TabIndex = 40
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(14, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 20)
        Me.Label6.Text = "ก.(ซม.)"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(121, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 20)
        Me.Label8.Text = "ส.(ซม.)"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(152, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 20)
        Me.Label10.Text = "="
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(65, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 12)
        Me.Label11.Text = "ย.(ซม.)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(104, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 20)
        Me.Label9.Text = "x"
        '
        'txtUnit_Length
        '
        Me.txtUnit_Length.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtUnit_Length.Location = New System.Drawing.Point(65, 98)
        Me.txtUnit_Length.Name = "txtUnit_Length"
        Me.txtUnit_Length.Size = New System.Drawing.Size(35, 19)
        Me.txtUnit_Length.TabIndex = 41
        '
        'lblSKUName
        '
        Me.lblSKUName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSKUName.Location = New System.Drawing.Point(11, 33)
        Me.lblSKUName.Name = "lblSKUName"
        Me.lblSKUName.Size = New System.Drawing.Size(72, 20)
        Me.lblSKUName.Text = "ชื่อสินค้า"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(52, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 20)
        Me.Label7.Text = "x"
        '
        'lblQtyPerPallet
        '
        Me.lblQtyPerPallet.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblQtyPerPallet.Location = New System.Drawing.Point(11, 58)
        Me.lblQtyPerPallet.Name = "lblQtyPerPallet"
        Me.lblQtyPerPallet.Size = New System.Drawing.Size(76, 20)
        Me.lblQtyPerPallet.Text = "จน./Pallet"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(122, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 20)
        Me.Label14.Text = "น้ำหนัก"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.lbl_count)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.btnDel)
        Me.TabPage2.Controls.Add(Me.txtBarcode)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.grdBarcodeMapping)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(224, 211)
        Me.TabPage2.Text = "Barcode"
        '
        'lbl_count
        '
        Me.lbl_count.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_count.Location = New System.Drawing.Point(182, 176)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(30, 14)
        Me.lbl_count.Text = "0"
        Me.lbl_count.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(120, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 14)
        Me.Label5.Text = "รวม : "
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.DarkOrange
        Me.btnDel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnDel.ForeColor = System.Drawing.Color.White
        Me.btnDel.Location = New System.Drawing.Point(12, 169)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(102, 30)
        Me.btnDel.TabIndex = 25
        Me.btnDel.Text = "ลบ Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(74, 2)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(139, 19)
        Me.txtBarcode.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(14, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 14)
        Me.Label2.Text = "Barcode"
        '
        'grdBarcodeMapping
        '
        Me.grdBarcodeMapping.BackgroundColor = System.Drawing.Color.White
        Me.grdBarcodeMapping.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdBarcodeMapping.Location = New System.Drawing.Point(11, 25)
        Me.grdBarcodeMapping.Name = "grdBarcodeMapping"
        Me.grdBarcodeMapping.Size = New System.Drawing.Size(203, 142)
        Me.grdBarcodeMapping.TabIndex = 24
        Me.grdBarcodeMapping.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "Barcode"
        Me.DataGridTextBoxColumn1.MappingName = "Barcode"
        Me.DataGridTextBoxColumn1.Width = 200
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(136, 249)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(99, 32)
        Me.btnBack.TabIndex = 13
        Me.btnBack.Text = "ปิด"
        '
        'LP_frmSKU_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmSKU_Edit"
        Me.Text = "SKU EDIT"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdBarcodeMapping As System.Windows.Forms.DataGrid
    Friend WithEvents txtUnit_Volume As System.Windows.Forms.TextBox
    Friend WithEvents btnMapping As System.Windows.Forms.Button
    Friend WithEvents txtQtyPerPallet As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitWeight_Index As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Height As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Width As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtUnit_Length As System.Windows.Forms.TextBox
    Friend WithEvents lblSKUName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblQtyPerPallet As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents chkCheckBarcode13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPack As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsControlAsset As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn

End Class
