<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmLoadingDetail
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
        Me.txtDriver_Name = New System.Windows.Forms.TextBox
        Me.lblRemain = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grdLoadingItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblTotal_SN = New System.Windows.Forms.Label
        Me.btnRefresh_SN = New System.Windows.Forms.Button
        Me.grdSN = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.col_SN = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SKU_ID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnBack = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotal_Qty = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnChange = New System.Windows.Forms.Button
        Me.btnAuto = New System.Windows.Forms.Button
        Me.btnClear_SN_Model = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.Text = "DO/SO"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(56, 4)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.ReadOnly = True
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(177, 19)
        Me.txtSalesOrder_No.TabIndex = 0
        Me.txtSalesOrder_No.TabStop = False
        '
        'txtVehicle_License_No
        '
        Me.txtVehicle_License_No.BackColor = System.Drawing.Color.White
        Me.txtVehicle_License_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtVehicle_License_No.Location = New System.Drawing.Point(56, 28)
        Me.txtVehicle_License_No.Name = "txtVehicle_License_No"
        Me.txtVehicle_License_No.Size = New System.Drawing.Size(82, 19)
        Me.txtVehicle_License_No.TabIndex = 1
        '
        'lblVessNo
        '
        Me.lblVessNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblVessNo.Location = New System.Drawing.Point(16, 32)
        Me.lblVessNo.Name = "lblVessNo"
        Me.lblVessNo.Size = New System.Drawing.Size(39, 17)
        Me.lblVessNo.Text = "ทบ.รถ"
        '
        'txtDriver_Name
        '
        Me.txtDriver_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDriver_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDriver_Name.Location = New System.Drawing.Point(143, 28)
        Me.txtDriver_Name.Name = "txtDriver_Name"
        Me.txtDriver_Name.ReadOnly = True
        Me.txtDriver_Name.Size = New System.Drawing.Size(90, 19)
        Me.txtDriver_Name.TabIndex = 2
        Me.txtDriver_Name.TabStop = False
        '
        'lblRemain
        '
        Me.lblRemain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemain.ForeColor = System.Drawing.Color.Blue
        Me.lblRemain.Location = New System.Drawing.Point(7, 249)
        Me.lblRemain.Name = "lblRemain"
        Me.lblRemain.Size = New System.Drawing.Size(49, 20)
        Me.lblRemain.Text = "รวม"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.Location = New System.Drawing.Point(3, 81)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(232, 164)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grdLoadingItem)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(224, 138)
        Me.TabPage1.Text = "รายการใน DO/SO  "
        '
        'grdLoadingItem
        '
        Me.grdLoadingItem.BackgroundColor = System.Drawing.Color.White
        Me.grdLoadingItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLoadingItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdLoadingItem.Location = New System.Drawing.Point(0, 0)
        Me.grdLoadingItem.Name = "grdLoadingItem"
        Me.grdLoadingItem.Size = New System.Drawing.Size(224, 138)
        Me.grdLoadingItem.TabIndex = 5
        Me.grdLoadingItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "รหัส"
        Me.DataGridTextBoxColumn1.MappingName = "SKU_ID"
        Me.DataGridTextBoxColumn1.Width = 110
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.HeaderText = "ชื่อ"
        Me.DataGridTextBoxColumn2.MappingName = "SKU_Name"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.HeaderText = "จำนวน"
        Me.DataGridTextBoxColumn3.MappingName = "Pending_Qty"
        Me.DataGridTextBoxColumn3.Width = 75
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblTotal_SN)
        Me.TabPage2.Controls.Add(Me.btnRefresh_SN)
        Me.TabPage2.Controls.Add(Me.grdSN)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(224, 138)
        Me.TabPage2.Text = "S/N สินค้าใน DO/SO  "
        '
        'lblTotal_SN
        '
        Me.lblTotal_SN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal_SN.ForeColor = System.Drawing.Color.Black
        Me.lblTotal_SN.Location = New System.Drawing.Point(150, 4)
        Me.lblTotal_SN.Name = "lblTotal_SN"
        Me.lblTotal_SN.Size = New System.Drawing.Size(147, 19)
        Me.lblTotal_SN.Text = "รวม"
        Me.lblTotal_SN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnRefresh_SN
        '
        Me.btnRefresh_SN.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRefresh_SN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh_SN.ForeColor = System.Drawing.Color.White
        Me.btnRefresh_SN.Location = New System.Drawing.Point(2, 3)
        Me.btnRefresh_SN.Name = "btnRefresh_SN"
        Me.btnRefresh_SN.Size = New System.Drawing.Size(88, 21)
        Me.btnRefresh_SN.TabIndex = 16
        Me.btnRefresh_SN.Text = "แสดง S/N"
        '
        'grdSN
        '
        Me.grdSN.BackgroundColor = System.Drawing.Color.White
        Me.grdSN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSN.Location = New System.Drawing.Point(3, 28)
        Me.grdSN.Name = "grdSN"
        Me.grdSN.Size = New System.Drawing.Size(218, 105)
        Me.grdSN.TabIndex = 6
        Me.grdSN.TableStyles.Add(Me.DataGridTableStyle2)
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_SN)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.col_SKU_ID)
        '
        'col_SN
        '
        Me.col_SN.HeaderText = "S/N"
        Me.col_SN.MappingName = "Serial_No"
        Me.col_SN.Width = 120
        '
        'col_SKU_ID
        '
        Me.col_SKU_ID.HeaderText = "SKU ID"
        Me.col_SKU_ID.MappingName = "SKU_ID"
        Me.col_SKU_ID.Width = 150
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(204, 263)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(29, 21)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "ปิด"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(56, 53)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(47, 19)
        Me.txtBarcode.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(5, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.Text = "Barcode"
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.BackColor = System.Drawing.Color.White
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(147, 52)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.Size = New System.Drawing.Size(46, 19)
        Me.txtTotal_Qty.TabIndex = 4
        Me.txtTotal_Qty.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(105, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 17)
        Me.Label2.Text = "จำนวน"
        '
        'btnChange
        '
        Me.btnChange.BackColor = System.Drawing.Color.DarkOrange
        Me.btnChange.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnChange.ForeColor = System.Drawing.Color.White
        Me.btnChange.Location = New System.Drawing.Point(67, 263)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(76, 21)
        Me.btnChange.TabIndex = 14
        Me.btnChange.Text = "เปลี่ยน S/N"
        '
        'btnAuto
        '
        Me.btnAuto.BackColor = System.Drawing.Color.DarkOrange
        Me.btnAuto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnAuto.ForeColor = System.Drawing.Color.White
        Me.btnAuto.Location = New System.Drawing.Point(195, 50)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(38, 21)
        Me.btnAuto.TabIndex = 15
        Me.btnAuto.Text = "Auto"
        '
        'btnClear_SN_Model
        '
        Me.btnClear_SN_Model.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear_SN_Model.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClear_SN_Model.ForeColor = System.Drawing.Color.White
        Me.btnClear_SN_Model.Location = New System.Drawing.Point(3, 263)
        Me.btnClear_SN_Model.Name = "btnClear_SN_Model"
        Me.btnClear_SN_Model.Size = New System.Drawing.Size(64, 21)
        Me.btnClear_SN_Model.TabIndex = 21
        Me.btnClear_SN_Model.Text = "Reset S/N"
        '
        'LP_frmLoadingDetail
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnClear_SN_Model)
        Me.Controls.Add(Me.btnAuto)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSalesOrder_No)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblRemain)
        Me.Controls.Add(Me.txtDriver_Name)
        Me.Controls.Add(Me.txtVehicle_License_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblVessNo)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmLoadingDetail"
        Me.Text = "LIST IN DO/SO"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicle_License_No As System.Windows.Forms.TextBox
    Friend WithEvents lblVessNo As System.Windows.Forms.Label
    Friend WithEvents txtDriver_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblRemain As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotal_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnAuto As System.Windows.Forms.Button
    Friend WithEvents grdSN As System.Windows.Forms.DataGrid
    Friend WithEvents lblTotal_SN As System.Windows.Forms.Label
    Friend WithEvents btnRefresh_SN As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_SN As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SKU_ID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnClear_SN_Model As System.Windows.Forms.Button
    Friend WithEvents grdLoadingItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
End Class
