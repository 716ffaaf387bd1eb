<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadingDetail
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
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox
        Me.txtVehicle_License_No = New System.Windows.Forms.TextBox
        Me.lblVessNo = New System.Windows.Forms.Label
        Me.lblRemain = New System.Windows.Forms.Label
        Me.grdLoadingItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.Col_Total_Qty_WithDraw = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_Loading_QTY = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_Sku_Id = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_ERP_Location = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_PLot = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.Text = "WTH"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(56, 2)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.ReadOnly = True
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(179, 27)
        Me.txtSalesOrder_No.TabIndex = 100
        Me.txtSalesOrder_No.TabStop = False
        '
        'txtVehicle_License_No
        '
        Me.txtVehicle_License_No.BackColor = System.Drawing.Color.White
        Me.txtVehicle_License_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtVehicle_License_No.Location = New System.Drawing.Point(56, 27)
        Me.txtVehicle_License_No.Name = "txtVehicle_License_No"
        Me.txtVehicle_License_No.Size = New System.Drawing.Size(81, 27)
        Me.txtVehicle_License_No.TabIndex = 1
        '
        'lblVessNo
        '
        Me.lblVessNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblVessNo.Location = New System.Drawing.Point(10, 29)
        Me.lblVessNo.Name = "lblVessNo"
        Me.lblVessNo.Size = New System.Drawing.Size(46, 17)
        Me.lblVessNo.Text = "ทบ.รถ"
        '
        'lblRemain
        '
        Me.lblRemain.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemain.ForeColor = System.Drawing.Color.Blue
        Me.lblRemain.Location = New System.Drawing.Point(3, 233)
        Me.lblRemain.Name = "lblRemain"
        Me.lblRemain.Size = New System.Drawing.Size(49, 20)
        Me.lblRemain.Text = "รวม"
        '
        'grdLoadingItem
        '
        Me.grdLoadingItem.BackgroundColor = System.Drawing.Color.White
        Me.grdLoadingItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdLoadingItem.Location = New System.Drawing.Point(2, 79)
        Me.grdLoadingItem.Name = "grdLoadingItem"
        Me.grdLoadingItem.Size = New System.Drawing.Size(234, 153)
        Me.grdLoadingItem.TabIndex = 5
        Me.grdLoadingItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Col_Total_Qty_WithDraw)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Col_Loading_QTY)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Col_Sku_Id)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Col_ERP_Location)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.Col_PLot)
        '
        'Col_Total_Qty_WithDraw
        '
        Me.Col_Total_Qty_WithDraw.Format = ""
        Me.Col_Total_Qty_WithDraw.FormatInfo = Nothing
        Me.Col_Total_Qty_WithDraw.HeaderText = "จน. กล่อง"
        Me.Col_Total_Qty_WithDraw.MappingName = "Total_Qty_WithDraw"
        '
        'Col_Loading_QTY
        '
        Me.Col_Loading_QTY.Format = ""
        Me.Col_Loading_QTY.FormatInfo = Nothing
        Me.Col_Loading_QTY.HeaderText = "จน.โหลด"
        Me.Col_Loading_QTY.MappingName = "Loading_QTY"
        '
        'Col_Sku_Id
        '
        Me.Col_Sku_Id.Format = ""
        Me.Col_Sku_Id.FormatInfo = Nothing
        Me.Col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Col_Sku_Id.MappingName = "Sku_Id"
        '
        'Col_ERP_Location
        '
        Me.Col_ERP_Location.Format = ""
        Me.Col_ERP_Location.FormatInfo = Nothing
        Me.Col_ERP_Location.HeaderText = "SO No. "
        Me.Col_ERP_Location.MappingName = "ERP_Location"
        '
        'Col_PLot
        '
        Me.Col_PLot.Format = ""
        Me.Col_PLot.FormatInfo = Nothing
        Me.Col_PLot.HeaderText = "Lot"
        Me.Col_PLot.MappingName = "PLot"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(124, 251)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(112, 35)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ปิด"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(57, 52)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(179, 27)
        Me.txtBarcode.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(0, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.Text = "Barcode"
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
        Me.btnConfirm.Location = New System.Drawing.Point(1, 251)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(123, 35)
        Me.btnConfirm.TabIndex = 11
        Me.btnConfirm.Text = "ยืนยัน Loading"
        '
        'cboEmployee
        '
        Me.cboEmployee.Location = New System.Drawing.Point(141, 26)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(93, 27)
        Me.cboEmployee.TabIndex = 17
        '
        'frmLoadingDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.cboEmployee)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.grdLoadingItem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSalesOrder_No)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblRemain)
        Me.Controls.Add(Me.txtVehicle_License_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblVessNo)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "frmLoadingDetail"
        Me.Text = "Loading"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicle_License_No As System.Windows.Forms.TextBox
    Friend WithEvents lblVessNo As System.Windows.Forms.Label
    Friend WithEvents lblRemain As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdLoadingItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents Col_Sku_Id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_ERP_Location As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_PLot As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_Total_Qty_WithDraw As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_Loading_QTY As System.Windows.Forms.DataGridTextBoxColumn
End Class
