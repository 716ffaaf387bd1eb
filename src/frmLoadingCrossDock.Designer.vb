<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadingCrossDock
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtVehicle_License_No = New System.Windows.Forms.TextBox
        Me.lblVessNo = New System.Windows.Forms.Label
        Me.txtEmployee_name = New System.Windows.Forms.TextBox
        Me.lblRemain = New System.Windows.Forms.Label
        Me.grdLoadingItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.Sku_Id = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Qty_Withdraw = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Sku_Name = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Sku_Index = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SalesOrder_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SalesOrder_Index = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SalesOrderItem_Index = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Package_Index = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotal_Qty = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.cboSO_No = New System.Windows.Forms.ComboBox
        Me.lblTotalSO_WD = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(2, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.Text = "DO/SO"
        '
        'txtVehicle_License_No
        '
        Me.txtVehicle_License_No.BackColor = System.Drawing.Color.White
        Me.txtVehicle_License_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtVehicle_License_No.Location = New System.Drawing.Point(56, 26)
        Me.txtVehicle_License_No.Name = "txtVehicle_License_No"
        Me.txtVehicle_License_No.Size = New System.Drawing.Size(81, 27)
        Me.txtVehicle_License_No.TabIndex = 1
        '
        'lblVessNo
        '
        Me.lblVessNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblVessNo.Location = New System.Drawing.Point(10, 27)
        Me.lblVessNo.Name = "lblVessNo"
        Me.lblVessNo.Size = New System.Drawing.Size(46, 17)
        Me.lblVessNo.Text = "ทบ.รถ"
        '
        'txtEmployee_name
        '
        Me.txtEmployee_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmployee_name.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtEmployee_name.Location = New System.Drawing.Point(138, 26)
        Me.txtEmployee_name.Name = "txtEmployee_name"
        Me.txtEmployee_name.ReadOnly = True
        Me.txtEmployee_name.Size = New System.Drawing.Size(99, 27)
        Me.txtEmployee_name.TabIndex = 2
        Me.txtEmployee_name.TabStop = False
        '
        'lblRemain
        '
        Me.lblRemain.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemain.ForeColor = System.Drawing.Color.Blue
        Me.lblRemain.Location = New System.Drawing.Point(123, 234)
        Me.lblRemain.Name = "lblRemain"
        Me.lblRemain.Size = New System.Drawing.Size(31, 20)
        Me.lblRemain.Text = "รวม"
        '
        'grdLoadingItem
        '
        Me.grdLoadingItem.BackgroundColor = System.Drawing.Color.White
        Me.grdLoadingItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdLoadingItem.Location = New System.Drawing.Point(2, 75)
        Me.grdLoadingItem.Name = "grdLoadingItem"
        Me.grdLoadingItem.Size = New System.Drawing.Size(234, 158)
        Me.grdLoadingItem.TabIndex = 5
        Me.grdLoadingItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Sku_Id)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Qty_Withdraw)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Sku_Name)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Sku_Index)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.SalesOrder_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.SalesOrder_Index)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.SalesOrderItem_Index)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Package_Index)
        '
        'Sku_Id
        '
        Me.Sku_Id.Format = ""
        Me.Sku_Id.FormatInfo = Nothing
        Me.Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Sku_Id.MappingName = "Sku_Id"
        Me.Sku_Id.Width = 100
        '
        'Qty
        '
        Me.Qty.Format = ""
        Me.Qty.FormatInfo = Nothing
        Me.Qty.HeaderText = "จำนวนที่ต้องการเบิก"
        Me.Qty.MappingName = "Qty"
        Me.Qty.Width = 75
        '
        'Qty_Withdraw
        '
        Me.Qty_Withdraw.Format = ""
        Me.Qty_Withdraw.FormatInfo = Nothing
        Me.Qty_Withdraw.HeaderText = "จำนวนที่เบิกแล้ว"
        Me.Qty_Withdraw.MappingName = "Qty_Withdraw"
        '
        'Sku_Name
        '
        Me.Sku_Name.Format = ""
        Me.Sku_Name.FormatInfo = Nothing
        Me.Sku_Name.MappingName = "Sku_Name"
        Me.Sku_Name.Width = 0
        '
        'Sku_Index
        '
        Me.Sku_Index.Format = ""
        Me.Sku_Index.FormatInfo = Nothing
        Me.Sku_Index.HeaderText = "Sku_Index"
        Me.Sku_Index.MappingName = "Sku_Index"
        Me.Sku_Index.Width = 0
        '
        'SalesOrder_No
        '
        Me.SalesOrder_No.Format = ""
        Me.SalesOrder_No.FormatInfo = Nothing
        Me.SalesOrder_No.MappingName = "SalesOrder_No"
        Me.SalesOrder_No.Width = 0
        '
        'SalesOrder_Index
        '
        Me.SalesOrder_Index.Format = ""
        Me.SalesOrder_Index.FormatInfo = Nothing
        Me.SalesOrder_Index.MappingName = "SalesOrder_Index"
        Me.SalesOrder_Index.Width = 0
        '
        'SalesOrderItem_Index
        '
        Me.SalesOrderItem_Index.Format = ""
        Me.SalesOrderItem_Index.FormatInfo = Nothing
        Me.SalesOrderItem_Index.MappingName = "SalesOrderItem_Index"
        Me.SalesOrderItem_Index.Width = 0
        '
        'Package_Index
        '
        Me.Package_Index.Format = ""
        Me.Package_Index.FormatInfo = Nothing
        Me.Package_Index.HeaderText = "Package_Index"
        Me.Package_Index.MappingName = "Package_Index"
        Me.Package_Index.Width = 0
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(119, 251)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(118, 35)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ปิด"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(56, 50)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(81, 27)
        Me.txtBarcode.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(0, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.Text = "Barcode"
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.BackColor = System.Drawing.Color.White
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(162, 50)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.Size = New System.Drawing.Size(74, 27)
        Me.txtTotal_Qty.TabIndex = 4
        Me.txtTotal_Qty.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(137, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.Text = "จน."
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.DarkOrange
        Me.btnConfirm.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnConfirm.ForeColor = System.Drawing.Color.White
        Me.btnConfirm.Location = New System.Drawing.Point(2, 251)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(115, 35)
        Me.btnConfirm.TabIndex = 11
        Me.btnConfirm.Text = "ยืนยัน Loading"
        '
        'cboSO_No
        '
        Me.cboSO_No.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboSO_No.Location = New System.Drawing.Point(56, 1)
        Me.cboSO_No.Name = "cboSO_No"
        Me.cboSO_No.Size = New System.Drawing.Size(179, 27)
        Me.cboSO_No.TabIndex = 12
        '
        'lblTotalSO_WD
        '
        Me.lblTotalSO_WD.Location = New System.Drawing.Point(165, 234)
        Me.lblTotalSO_WD.Name = "lblTotalSO_WD"
        Me.lblTotalSO_WD.Size = New System.Drawing.Size(52, 17)
        Me.lblTotalSO_WD.Text = "10/100"
        '
        'frmLoadingCrossDock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.lblTotalSO_WD)
        Me.Controls.Add(Me.cboSO_No)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.grdLoadingItem)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblRemain)
        Me.Controls.Add(Me.txtEmployee_name)
        Me.Controls.Add(Me.txtVehicle_License_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblVessNo)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "frmLoadingCrossDock"
        Me.Text = "Loading CrossDock"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtVehicle_License_No As System.Windows.Forms.TextBox
    Friend WithEvents lblVessNo As System.Windows.Forms.Label
    Friend WithEvents txtEmployee_name As System.Windows.Forms.TextBox
    Friend WithEvents lblRemain As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotal_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdLoadingItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Sku_Name As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents cboSO_No As System.Windows.Forms.ComboBox
    Friend WithEvents lblTotalSO_WD As System.Windows.Forms.Label
    Friend WithEvents Qty_Withdraw As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Sku_Index As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents SalesOrder_Index As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents SalesOrderItem_Index As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents SalesOrder_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Package_Index As System.Windows.Forms.DataGridTextBoxColumn
End Class
