<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPickingItem_Non_SN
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
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.lblWithDrawNo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtSysLocation = New System.Windows.Forms.TextBox
        Me.lblSysLocation = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.txtPLot = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtExpect_Qty = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtSubR = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPick_UOM = New System.Windows.Forms.Label
        Me.lblExpect_UOM = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCS_Name = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(92, 47)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(143, 19)
        Me.txtBarcode.TabIndex = 1
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(3, 47)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(68, 18)
        Me.lblBarcode.Text = "Model"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(92, 5)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.ReadOnly = True
        Me.txtWithdraw_No.Size = New System.Drawing.Size(143, 19)
        Me.txtWithdraw_No.TabIndex = 0
        Me.txtWithdraw_No.TabStop = False
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(3, 5)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(87, 20)
        Me.lblWithDrawNo.Text = "เลขที่ใบเบิก"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 23)
        Me.Label1.Text = "จน.ที่เบิก"
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty.Location = New System.Drawing.Point(92, 154)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(68, 19)
        Me.txtQty.TabIndex = 6
        '
        'txtSysLocation
        '
        Me.txtSysLocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSysLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSysLocation.Location = New System.Drawing.Point(92, 175)
        Me.txtSysLocation.Name = "txtSysLocation"
        Me.txtSysLocation.ReadOnly = True
        Me.txtSysLocation.Size = New System.Drawing.Size(68, 19)
        Me.txtSysLocation.TabIndex = 7
        Me.txtSysLocation.TabStop = False
        '
        'lblSysLocation
        '
        Me.lblSysLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSysLocation.Location = New System.Drawing.Point(3, 179)
        Me.lblSysLocation.Name = "lblSysLocation"
        Me.lblSysLocation.Size = New System.Drawing.Size(105, 15)
        Me.lblSysLocation.Text = "ตำแหน่งสินค้า"
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.Color.White
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(92, 197)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(68, 19)
        Me.txtLocation.TabIndex = 8
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(3, 199)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(81, 20)
        Me.lblLocation.Text = "ตำแหน่งยืนยัน"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 20)
        Me.Label2.Text = "รหัสสินค้า"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(92, 68)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(143, 19)
        Me.txtSKU_ID.TabIndex = 2
        Me.txtSKU_ID.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(3, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.Text = "ชื่อสินค้า"
        '
        'txtDes
        '
        Me.txtDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDes.Location = New System.Drawing.Point(92, 89)
        Me.txtDes.Name = "txtDes"
        Me.txtDes.ReadOnly = True
        Me.txtDes.Size = New System.Drawing.Size(143, 19)
        Me.txtDes.TabIndex = 3
        Me.txtDes.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(6, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 21)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "บันทึก"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(200, 252)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(35, 21)
        Me.btnBack.TabIndex = 12
        Me.btnBack.Text = "ปิด"
        '
        'txtPLot
        '
        Me.txtPLot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPLot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPLot.Location = New System.Drawing.Point(92, 111)
        Me.txtPLot.Name = "txtPLot"
        Me.txtPLot.Size = New System.Drawing.Size(143, 19)
        Me.txtPLot.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(4, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.Text = "Lot"
        '
        'txtExpect_Qty
        '
        Me.txtExpect_Qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExpect_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtExpect_Qty.Location = New System.Drawing.Point(92, 132)
        Me.txtExpect_Qty.Name = "txtExpect_Qty"
        Me.txtExpect_Qty.Size = New System.Drawing.Size(68, 19)
        Me.txtExpect_Qty.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(3, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 18)
        Me.Label5.Text = "จน.สั่งหยิบ"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(80, 252)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(77, 21)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "ล้างหน้าจอ"
        '
        'txtSubR
        '
        Me.txtSubR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubR.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubR.Location = New System.Drawing.Point(92, 219)
        Me.txtSubR.Name = "txtSubR"
        Me.txtSubR.Size = New System.Drawing.Size(143, 19)
        Me.txtSubR.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(5, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 16)
        Me.Label6.Text = "พื้นที่จัดส่ง"
        '
        'lblPick_UOM
        '
        Me.lblPick_UOM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPick_UOM.Location = New System.Drawing.Point(161, 156)
        Me.lblPick_UOM.Name = "lblPick_UOM"
        Me.lblPick_UOM.Size = New System.Drawing.Size(70, 20)
        Me.lblPick_UOM.Text = "หน่วย"
        '
        'lblExpect_UOM
        '
        Me.lblExpect_UOM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblExpect_UOM.Location = New System.Drawing.Point(161, 134)
        Me.lblExpect_UOM.Name = "lblExpect_UOM"
        Me.lblExpect_UOM.Size = New System.Drawing.Size(35, 20)
        Me.lblExpect_UOM.Text = "หน่วย"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(3, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 20)
        Me.Label7.Text = "ผู้รับสินค้า"
        '
        'txtCS_Name
        '
        Me.txtCS_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCS_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtCS_Name.Location = New System.Drawing.Point(92, 26)
        Me.txtCS_Name.Name = "txtCS_Name"
        Me.txtCS_Name.ReadOnly = True
        Me.txtCS_Name.Size = New System.Drawing.Size(143, 19)
        Me.txtCS_Name.TabIndex = 0
        Me.txtCS_Name.TabStop = False
        '
        'LP_frmPickingItem_Non_SN
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.txtSubR)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtExpect_Qty)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtSysLocation)
        Me.Controls.Add(Me.lblSysLocation)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.lblExpect_UOM)
        Me.Controls.Add(Me.lblPick_UOM)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPLot)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.txtDes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCS_Name)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtWithdraw_No)
        Me.Controls.Add(Me.lblWithDrawNo)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmPickingItem_Non_SN"
        Me.Text = "PICKING SKU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtSysLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblSysLocation As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents txtPLot As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtExpect_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtSubR As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPick_UOM As System.Windows.Forms.Label
    Friend WithEvents lblExpect_UOM As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCS_Name As System.Windows.Forms.TextBox
End Class
