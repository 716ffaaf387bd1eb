<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmPutawayItem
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
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblPutaway_Remain = New System.Windows.Forms.Label
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.txtLocation_Alias = New System.Windows.Forms.TextBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtOrder_No = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtTotal_Qty = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.txtSugguest_Location = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSysLocation = New System.Windows.Forms.Label
        Me.lblDESC = New System.Windows.Forms.Label
        Me.lblSKU_ID = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cboItemStatus
        '
        Me.cboItemStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboItemStatus.Location = New System.Drawing.Point(63, 130)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(171, 23)
        Me.cboItemStatus.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(5, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.Text = "สถานะ"
        '
        'txtRef_No1
        '
        Me.txtRef_No1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRef_No1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtRef_No1.Location = New System.Drawing.Point(63, 3)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.ReadOnly = True
        Me.txtRef_No1.Size = New System.Drawing.Size(97, 23)
        Me.txtRef_No1.TabIndex = 78
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(4, 240)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(115, 34)
        Me.btnClear.TabIndex = 84
        Me.btnClear.Text = "ล้างหน้าจอ"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(125, 240)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(109, 34)
        Me.btnExit.TabIndex = 83
        Me.btnExit.Text = "ปิด"
        '
        'lblPutaway_Remain
        '
        Me.lblPutaway_Remain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPutaway_Remain.ForeColor = System.Drawing.Color.Blue
        Me.lblPutaway_Remain.Location = New System.Drawing.Point(148, 6)
        Me.lblPutaway_Remain.Name = "lblPutaway_Remain"
        Me.lblPutaway_Remain.Size = New System.Drawing.Size(87, 13)
        Me.lblPutaway_Remain.Text = "0/0"
        Me.lblPutaway_Remain.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(63, 53)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(172, 23)
        Me.txtBarcode.TabIndex = 74
        '
        'txtLocation_Alias
        '
        Me.txtLocation_Alias.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation_Alias.Location = New System.Drawing.Point(63, 206)
        Me.txtLocation_Alias.Name = "txtLocation_Alias"
        Me.txtLocation_Alias.Size = New System.Drawing.Size(171, 23)
        Me.txtLocation_Alias.TabIndex = 82
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(5, 209)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(79, 20)
        Me.lblLocation.Text = "จัดเก็บที่"
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOrder_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtOrder_No.Location = New System.Drawing.Point(63, 28)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.Size = New System.Drawing.Size(172, 23)
        Me.txtOrder_No.TabIndex = 76
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(63, 78)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(172, 23)
        Me.txtSKU_ID.TabIndex = 75
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(5, 56)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(79, 16)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.BackColor = System.Drawing.Color.White
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(63, 156)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.Size = New System.Drawing.Size(171, 23)
        Me.txtTotal_Qty.TabIndex = 80
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblQty.Location = New System.Drawing.Point(5, 160)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(56, 20)
        Me.lblQty.Text = "จำนวน"
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(63, 104)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(172, 23)
        Me.txtSKU_Name.TabIndex = 77
        '
        'txtSugguest_Location
        '
        Me.txtSugguest_Location.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSugguest_Location.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSugguest_Location.Location = New System.Drawing.Point(63, 181)
        Me.txtSugguest_Location.Name = "txtSugguest_Location"
        Me.txtSugguest_Location.Size = New System.Drawing.Size(171, 23)
        Me.txtSugguest_Location.TabIndex = 81
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.Text = "อ้างอิง"
        '
        'lblSysLocation
        '
        Me.lblSysLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSysLocation.Location = New System.Drawing.Point(5, 184)
        Me.lblSysLocation.Name = "lblSysLocation"
        Me.lblSysLocation.Size = New System.Drawing.Size(79, 17)
        Me.lblSysLocation.Text = "แนะนำ"
        '
        'lblDESC
        '
        Me.lblDESC.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDESC.Location = New System.Drawing.Point(5, 107)
        Me.lblDESC.Name = "lblDESC"
        Me.lblDESC.Size = New System.Drawing.Size(79, 20)
        Me.lblDESC.Text = "ชื่อสินค้า"
        '
        'lblSKU_ID
        '
        Me.lblSKU_ID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKU_ID.Location = New System.Drawing.Point(5, 81)
        Me.lblSKU_ID.Name = "lblSKU_ID"
        Me.lblSKU_ID.Size = New System.Drawing.Size(79, 20)
        Me.lblSKU_ID.Text = "รหัส"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(5, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.Text = "ใบรับ"
        '
        'LP_frmPutawayItem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.cboItemStatus)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRef_No1)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblPutaway_Remain)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.txtLocation_Alias)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtOrder_No)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.txtSugguest_Location)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSysLocation)
        Me.Controls.Add(Me.lblDESC)
        Me.Controls.Add(Me.lblSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "LP_frmPutawayItem"
        Me.Text = "PUTAWAY"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblPutaway_Remain As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents txtLocation_Alias As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtTotal_Qty As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSugguest_Location As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSysLocation As System.Windows.Forms.Label
    Friend WithEvents lblDESC As System.Windows.Forms.Label
    Friend WithEvents lblSKU_ID As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
