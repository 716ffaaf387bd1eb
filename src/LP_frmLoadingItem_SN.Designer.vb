<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmLoadingItem_SN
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
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.txtSN = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grdLoadingItem_SN = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Dup = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_SN = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblRemain = New System.Windows.Forms.Label
        Me.chkGrade2 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(68, 23)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.ReadOnly = True
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(167, 19)
        Me.txtSalesOrder_No.TabIndex = 0
        Me.txtSalesOrder_No.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(7, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.Text = "DO/SO"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(200, 255)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(36, 21)
        Me.btnBack.TabIndex = 8
        Me.btnBack.Text = "ปิด"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.White
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(68, 89)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(167, 19)
        Me.txtBarcode.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(4, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 20)
        Me.Label3.Text = "Barcode"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(68, 45)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(167, 19)
        Me.txtSKU_ID.TabIndex = 1
        Me.txtSKU_ID.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 16)
        Me.Label2.Text = "รหัสสินค้า"
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(68, 67)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(167, 19)
        Me.txtSKU_Name.TabIndex = 2
        Me.txtSKU_Name.TabStop = False
        '
        'txtSN
        '
        Me.txtSN.BackColor = System.Drawing.Color.White
        Me.txtSN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSN.Location = New System.Drawing.Point(68, 111)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Size = New System.Drawing.Size(167, 19)
        Me.txtSN.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(26, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 20)
        Me.Label4.Text = "S/N"
        '
        'grdLoadingItem_SN
        '
        Me.grdLoadingItem_SN.BackgroundColor = System.Drawing.Color.White
        Me.grdLoadingItem_SN.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdLoadingItem_SN.Location = New System.Drawing.Point(3, 153)
        Me.grdLoadingItem_SN.Name = "grdLoadingItem_SN"
        Me.grdLoadingItem_SN.Size = New System.Drawing.Size(232, 100)
        Me.grdLoadingItem_SN.TabIndex = 5
        Me.grdLoadingItem_SN.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Dup)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SN)
        '
        'col_Dup
        '
        Me.col_Dup.HeaderText = "ช้ำ"
        Me.col_Dup.MappingName = "Dup"
        '
        'col_No
        '
        Me.col_No.HeaderText = "ลำดับที่"
        Me.col_No.MappingName = "No"
        Me.col_No.Width = 75
        '
        'col_SN
        '
        Me.col_SN.HeaderText = "S/N"
        Me.col_SN.MappingName = "Serial_No"
        Me.col_SN.Width = 150
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(6, 255)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 21)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "บันทึก"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.DarkOrange
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(100, 255)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(93, 21)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "ลบ"
        '
        'lblRemain
        '
        Me.lblRemain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRemain.ForeColor = System.Drawing.Color.Blue
        Me.lblRemain.Location = New System.Drawing.Point(161, 4)
        Me.lblRemain.Name = "lblRemain"
        Me.lblRemain.Size = New System.Drawing.Size(74, 20)
        Me.lblRemain.Text = "0/100"
        Me.lblRemain.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkGrade2
        '
        Me.chkGrade2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkGrade2.Location = New System.Drawing.Point(65, 132)
        Me.chkGrade2.Name = "chkGrade2"
        Me.chkGrade2.Size = New System.Drawing.Size(100, 21)
        Me.chkGrade2.TabIndex = 22
        Me.chkGrade2.Text = "จ่ายของเกรด"
        '
        'LP_frmLoadingItem_SN
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.chkGrade2)
        Me.Controls.Add(Me.grdLoadingItem_SN)
        Me.Controls.Add(Me.txtSN)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtSalesOrder_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblRemain)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmLoadingItem_SN"
        Me.Text = "LOAD PRODUCT S/N"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grdLoadingItem_SN As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblRemain As System.Windows.Forms.Label
    Friend WithEvents col_Dup As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_SN As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents chkGrade2 As System.Windows.Forms.CheckBox
End Class
