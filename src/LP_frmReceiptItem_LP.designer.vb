<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmReceiptItem_LP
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grdPO_Item = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.txtPO_No_LP = New System.Windows.Forms.TextBox
        Me.dtpOrder_Date = New System.Windows.Forms.DateTimePicker
        Me.txtPO_NO = New System.Windows.Forms.TextBox
        Me.lblOrderDate = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPO_No = New System.Windows.Forms.Label
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.lblTotal_Qty = New System.Windows.Forms.Label
        Me.btnSum = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(156, 254)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 32)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "ปิด"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(4, 254)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 32)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "บันทีก"
        '
        'grdPO_Item
        '
        Me.grdPO_Item.BackgroundColor = System.Drawing.Color.White
        Me.grdPO_Item.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdPO_Item.Location = New System.Drawing.Point(3, 84)
        Me.grdPO_Item.Name = "grdPO_Item"
        Me.grdPO_Item.Size = New System.Drawing.Size(232, 153)
        Me.grdPO_Item.TabIndex = 12
        Me.grdPO_Item.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn4)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn5)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn6)
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "รหัส"
        Me.DataGridTextBoxColumn1.MappingName = "SKU_ID"
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.HeaderText = "จำนวน"
        Me.DataGridTextBoxColumn4.MappingName = "OrderItem_Qty"
        Me.DataGridTextBoxColumn4.Width = 48
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.HeaderText = "ชื่อ"
        Me.DataGridTextBoxColumn2.MappingName = "Str1"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.HeaderText = "W/H"
        Me.DataGridTextBoxColumn3.MappingName = "Warehouse_Code"
        Me.DataGridTextBoxColumn3.Width = 40
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.HeaderText = "P. No"
        Me.DataGridTextBoxColumn5.MappingName = "Ref_No1"
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.HeaderText = "P. Name"
        Me.DataGridTextBoxColumn6.MappingName = "Ref_No2"
        Me.DataGridTextBoxColumn6.Width = 100
        '
        'txtPO_No_LP
        '
        Me.txtPO_No_LP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPO_No_LP.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPO_No_LP.Location = New System.Drawing.Point(54, 22)
        Me.txtPO_No_LP.Name = "txtPO_No_LP"
        Me.txtPO_No_LP.ReadOnly = True
        Me.txtPO_No_LP.Size = New System.Drawing.Size(181, 19)
        Me.txtPO_No_LP.TabIndex = 31
        '
        'dtpOrder_Date
        '
        Me.dtpOrder_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpOrder_Date.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dtpOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrder_Date.Location = New System.Drawing.Point(54, 62)
        Me.dtpOrder_Date.Name = "dtpOrder_Date"
        Me.dtpOrder_Date.Size = New System.Drawing.Size(181, 20)
        Me.dtpOrder_Date.TabIndex = 29
        '
        'txtPO_NO
        '
        Me.txtPO_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPO_NO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtPO_NO.Location = New System.Drawing.Point(54, 2)
        Me.txtPO_NO.Name = "txtPO_NO"
        Me.txtPO_NO.ReadOnly = True
        Me.txtPO_NO.Size = New System.Drawing.Size(181, 19)
        Me.txtPO_NO.TabIndex = 30
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOrderDate.Location = New System.Drawing.Point(7, 66)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(77, 21)
        Me.lblOrderDate.Text = "วันที่รับ"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(7, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 20)
        Me.Label3.Text = "PO No"
        '
        'lblPO_No
        '
        Me.lblPO_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPO_No.Location = New System.Drawing.Point(6, 5)
        Me.lblPO_No.Name = "lblPO_No"
        Me.lblPO_No.Size = New System.Drawing.Size(52, 17)
        Me.lblPO_No.Text = "Job No"
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSupplier_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSupplier_Name.Location = New System.Drawing.Point(54, 42)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(181, 19)
        Me.txtSupplier_Name.TabIndex = 36
        '
        'lblSupplier
        '
        Me.lblSupplier.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSupplier.Location = New System.Drawing.Point(7, 43)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(37, 20)
        Me.lblSupplier.Text = "ผู้ขาย"
        '
        'lblTotal_Qty
        '
        Me.lblTotal_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal_Qty.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_Qty.Location = New System.Drawing.Point(3, 238)
        Me.lblTotal_Qty.Name = "lblTotal_Qty"
        Me.lblTotal_Qty.Size = New System.Drawing.Size(112, 14)
        Me.lblTotal_Qty.Text = "จน. รวม :"
        '
        'btnSum
        '
        Me.btnSum.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSum.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSum.ForeColor = System.Drawing.Color.White
        Me.btnSum.Location = New System.Drawing.Point(85, 254)
        Me.btnSum.Name = "btnSum"
        Me.btnSum.Size = New System.Drawing.Size(69, 32)
        Me.btnSum.TabIndex = 41
        Me.btnSum.Text = "รวม"
        '
        'LP_frmReceiptItem_LP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnSum)
        Me.Controls.Add(Me.lblTotal_Qty)
        Me.Controls.Add(Me.grdPO_Item)
        Me.Controls.Add(Me.txtSupplier_Name)
        Me.Controls.Add(Me.lblSupplier)
        Me.Controls.Add(Me.txtPO_No_LP)
        Me.Controls.Add(Me.dtpOrder_Date)
        Me.Controls.Add(Me.txtPO_NO)
        Me.Controls.Add(Me.lblOrderDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPO_No)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "LP_frmReceiptItem_LP"
        Me.Text = "LIST SKU"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grdPO_Item As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents txtPO_No_LP As System.Windows.Forms.TextBox
    Friend WithEvents dtpOrder_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPO_NO As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPO_No As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblTotal_Qty As System.Windows.Forms.Label
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSum As System.Windows.Forms.Button
End Class
