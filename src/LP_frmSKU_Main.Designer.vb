<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmSKU_Main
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
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblSKUID = New System.Windows.Forms.Label
        Me.grdSKU = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnMenu = New System.Windows.Forms.Button
        Me.btnChoose = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnBarcodeMap = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(63, 3)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(116, 19)
        Me.txtSKU_ID.TabIndex = 0
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKUID.Location = New System.Drawing.Point(5, 6)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(54, 14)
        Me.lblSKUID.Text = "รหัสสินค้า"
        '
        'grdSKU
        '
        Me.grdSKU.BackgroundColor = System.Drawing.Color.White
        Me.grdSKU.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSKU.Location = New System.Drawing.Point(1, 45)
        Me.grdSKU.Name = "grdSKU"
        Me.grdSKU.Size = New System.Drawing.Size(235, 213)
        Me.grdSKU.TabIndex = 2
        Me.grdSKU.TableStyles.Add(Me.DataGridTableStyle1)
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
        Me.DataGridTextBoxColumn4.MappingName = "IsBarcode"
        Me.DataGridTextBoxColumn4.Width = 35
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "รหัสสินค้า"
        Me.DataGridTextBoxColumn1.MappingName = "Sku_Id"
        Me.DataGridTextBoxColumn1.Width = 120
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.HeaderText = "ชื่อสินค้า"
        Me.DataGridTextBoxColumn2.MappingName = "Str1"
        Me.DataGridTextBoxColumn2.Width = 200
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.HeaderText = "Barcode"
        Me.DataGridTextBoxColumn3.MappingName = "Barcode1"
        Me.DataGridTextBoxColumn3.Width = 120
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(125, 259)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(110, 24)
        Me.btnMenu.TabIndex = 5
        Me.btnMenu.Text = "ปิด"
        '
        'btnChoose
        '
        Me.btnChoose.BackColor = System.Drawing.Color.DarkOrange
        Me.btnChoose.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnChoose.ForeColor = System.Drawing.Color.White
        Me.btnChoose.Location = New System.Drawing.Point(2, 260)
        Me.btnChoose.Name = "btnChoose"
        Me.btnChoose.Size = New System.Drawing.Size(110, 24)
        Me.btnChoose.TabIndex = 3
        Me.btnChoose.Text = "เลือก"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(180, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(56, 41)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "Clear"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(63, 24)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(116, 19)
        Me.txtBarcode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 14)
        Me.Label2.Text = "Barcode"
        '
        'btnBarcodeMap
        '
        Me.btnBarcodeMap.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBarcodeMap.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBarcodeMap.ForeColor = System.Drawing.Color.White
        Me.btnBarcodeMap.Location = New System.Drawing.Point(80, 251)
        Me.btnBarcodeMap.Name = "btnBarcodeMap"
        Me.btnBarcodeMap.Size = New System.Drawing.Size(86, 21)
        Me.btnBarcodeMap.TabIndex = 6
        Me.btnBarcodeMap.Text = "Barcode Map"
        Me.btnBarcodeMap.Visible = False
        '
        'LP_frmSKU_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnBarcodeMap)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.lblSKUID)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.grdSKU)
        Me.Controls.Add(Me.btnChoose)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmSKU_Main"
        Me.Text = "MAIN SKU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSKU As System.Windows.Forms.DataGrid
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents btnChoose As System.Windows.Forms.Button
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBarcodeMap As System.Windows.Forms.Button
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
End Class
