<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmBarcodeMapping
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.grdBarcodeMapping = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.txt_sku_name = New System.Windows.Forms.TextBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnMenu = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_count = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(68, 44)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(165, 19)
        Me.txtBarcode.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 14)
        Me.Label2.Text = "Barcode"
        '
        'grdBarcodeMapping
        '
        Me.grdBarcodeMapping.BackgroundColor = System.Drawing.Color.White
        Me.grdBarcodeMapping.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdBarcodeMapping.Location = New System.Drawing.Point(4, 66)
        Me.grdBarcodeMapping.Name = "grdBarcodeMapping"
        Me.grdBarcodeMapping.Size = New System.Drawing.Size(229, 181)
        Me.grdBarcodeMapping.TabIndex = 8
        Me.grdBarcodeMapping.TableStyles.Add(Me.DataGridTableStyle2)
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.DataGridTextBoxColumn4)
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.HeaderText = "Barcode"
        Me.DataGridTextBoxColumn3.MappingName = "Barcode"
        Me.DataGridTextBoxColumn3.Width = 180
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.HeaderText = "Mapping ID"
        Me.DataGridTextBoxColumn4.MappingName = "Map_ID"
        '
        'DataGridTableStyle1
        '
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "Mapping ID"
        Me.DataGridTextBoxColumn1.MappingName = "Map_ID"
        Me.DataGridTextBoxColumn1.Width = 75
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.HeaderText = "Barcode"
        Me.DataGridTextBoxColumn2.MappingName = "barcode"
        Me.DataGridTextBoxColumn2.Width = 130
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 14)
        Me.Label1.Text = "รหัสสินค้า"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(9, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 14)
        Me.Label3.Text = "ชื่อสินค้า"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(68, 2)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(165, 19)
        Me.txtSKU_ID.TabIndex = 12
        Me.txtSKU_ID.TabStop = False
        '
        'txt_sku_name
        '
        Me.txt_sku_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_sku_name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txt_sku_name.Location = New System.Drawing.Point(68, 23)
        Me.txt_sku_name.Name = "txt_sku_name"
        Me.txt_sku_name.ReadOnly = True
        Me.txt_sku_name.Size = New System.Drawing.Size(165, 19)
        Me.txt_sku_name.TabIndex = 13
        Me.txt_sku_name.TabStop = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.DarkOrange
        Me.btnDel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDel.ForeColor = System.Drawing.Color.White
        Me.btnDel.Location = New System.Drawing.Point(7, 265)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(95, 21)
        Me.btnDel.TabIndex = 15
        Me.btnDel.Text = "ลบ"
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(143, 265)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(88, 21)
        Me.btnMenu.TabIndex = 16
        Me.btnMenu.Text = "ปิด"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(165, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 14)
        Me.Label5.Text = "รวม : "
        '
        'lbl_count
        '
        Me.lbl_count.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_count.Location = New System.Drawing.Point(202, 248)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(30, 14)
        Me.lbl_count.Text = "0"
        Me.lbl_count.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LP_frmBarcodeMapping
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.lbl_count)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.txt_sku_name)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grdBarcodeMapping)
        Me.Name = "LP_frmBarcodeMapping"
        Me.Text = "Mapping Barcode"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdBarcodeMapping As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents txt_sku_name As System.Windows.Forms.TextBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
End Class
