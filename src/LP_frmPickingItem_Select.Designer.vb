<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPickingItem_Select
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtExpect_Qty = New System.Windows.Forms.TextBox
        Me.txtSubR = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSO = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.grdWithdrawGroup = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtTotal_Qty = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtWithdraw_No = New System.Windows.Forms.TextBox
        Me.lblWithDrawNo = New System.Windows.Forms.Label
        Me.col_sku_Id = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Sku_Name = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Sku_Index = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SuspendLayout()
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(142, 246)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(94, 34)
        Me.btnBack.TabIndex = 29
        Me.btnBack.Text = "ปิด"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(180, 8)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(56, 43)
        Me.btnClear.TabIndex = 19
        Me.btnClear.Text = "Clear"
        '
        'txtExpect_Qty
        '
        Me.txtExpect_Qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtExpect_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtExpect_Qty.Location = New System.Drawing.Point(164, 52)
        Me.txtExpect_Qty.Name = "txtExpect_Qty"
        Me.txtExpect_Qty.ReadOnly = True
        Me.txtExpect_Qty.Size = New System.Drawing.Size(72, 19)
        Me.txtExpect_Qty.TabIndex = 22
        Me.txtExpect_Qty.TabStop = False
        '
        'txtSubR
        '
        Me.txtSubR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubR.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubR.Location = New System.Drawing.Point(164, 235)
        Me.txtSubR.Name = "txtSubR"
        Me.txtSubR.ReadOnly = True
        Me.txtSubR.Size = New System.Drawing.Size(72, 19)
        Me.txtSubR.TabIndex = 28
        Me.txtSubR.Visible = False
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(62, 52)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(78, 19)
        Me.txtSKU_ID.TabIndex = 21
        Me.txtSKU_ID.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(5, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.Text = "รหัสสินค้า"
        '
        'btnSO
        '
        Me.btnSO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSO.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnSO.ForeColor = System.Drawing.Color.White
        Me.btnSO.Location = New System.Drawing.Point(97, 246)
        Me.btnSO.Name = "btnSO"
        Me.btnSO.Size = New System.Drawing.Size(81, 34)
        Me.btnSO.TabIndex = 27
        Me.btnSO.Text = "งานคงค้าง"
        Me.btnSO.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(142, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 16)
        Me.Label4.Text = "จน."
        '
        'grdWithdrawGroup
        '
        Me.grdWithdrawGroup.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdrawGroup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdWithdrawGroup.Location = New System.Drawing.Point(4, 9)
        Me.grdWithdrawGroup.Name = "grdWithdrawGroup"
        Me.grdWithdrawGroup.Size = New System.Drawing.Size(232, 235)
        Me.grdWithdrawGroup.TabIndex = 25
        Me.grdWithdrawGroup.TableStyles.Add(Me.DataGridTableStyle1)
        Me.grdWithdrawGroup.TabStop = False
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_sku_Id)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Sku_Name)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Sku_Index)
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(62, 73)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(78, 19)
        Me.txtLocation.TabIndex = 23
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(164, 73)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.ReadOnly = True
        Me.txtTotal_Qty.Size = New System.Drawing.Size(72, 19)
        Me.txtTotal_Qty.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(142, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.Text = "พท."
        Me.Label6.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.DarkOrange
        Me.btnConfirm.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnConfirm.ForeColor = System.Drawing.Color.White
        Me.btnConfirm.Location = New System.Drawing.Point(3, 246)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(95, 34)
        Me.btnConfirm.TabIndex = 26
        Me.btnConfirm.Text = "เลือก"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(5, 76)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(72, 20)
        Me.lblLocation.Text = "ตำแหน่ง"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(142, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.Text = "เบิก"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(62, 31)
        Me.txtBarcode.MaxLength = 100
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(116, 19)
        Me.txtBarcode.TabIndex = 20
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(5, 34)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(65, 20)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtWithdraw_No
        '
        Me.txtWithdraw_No.BackColor = System.Drawing.Color.White
        Me.txtWithdraw_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtWithdraw_No.Location = New System.Drawing.Point(62, 9)
        Me.txtWithdraw_No.Name = "txtWithdraw_No"
        Me.txtWithdraw_No.Size = New System.Drawing.Size(116, 19)
        Me.txtWithdraw_No.TabIndex = 18
        '
        'lblWithDrawNo
        '
        Me.lblWithDrawNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWithDrawNo.Location = New System.Drawing.Point(5, 12)
        Me.lblWithDrawNo.Name = "lblWithDrawNo"
        Me.lblWithDrawNo.Size = New System.Drawing.Size(65, 20)
        Me.lblWithDrawNo.Text = "ใบเบิก"
        '
        'col_sku_Id
        '
        Me.col_sku_Id.Format = ""
        Me.col_sku_Id.FormatInfo = Nothing
        Me.col_sku_Id.MappingName = "Sku_Id"
        '
        'col_Sku_Name
        '
        Me.col_Sku_Name.Format = ""
        Me.col_Sku_Name.FormatInfo = Nothing
        Me.col_Sku_Name.MappingName = "Str1"
        '
        'col_Sku_Index
        '
        Me.col_Sku_Index.Format = ""
        Me.col_Sku_Index.FormatInfo = Nothing
        Me.col_Sku_Index.MappingName = "Sku_Index"
        '
        'LP_frmPickingItem_Select
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.grdWithdrawGroup)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtExpect_Qty)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.txtWithdraw_No)
        Me.Controls.Add(Me.lblWithDrawNo)
        Me.Controls.Add(Me.txtSubR)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmPickingItem_Select"
        Me.Text = "PICKING"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtExpect_Qty As System.Windows.Forms.TextBox
    Friend WithEvents txtSubR As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSO As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grdWithdrawGroup As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtWithdraw_No As System.Windows.Forms.TextBox
    Friend WithEvents lblWithDrawNo As System.Windows.Forms.Label
    Friend WithEvents col_sku_Id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Sku_Name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Sku_Index As System.Windows.Forms.DataGridTextBoxColumn
End Class
