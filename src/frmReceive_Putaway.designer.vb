Partial Class frmReceive_Putaway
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
        Me.txtSO_NO = New System.Windows.Forms.TextBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtBarcode = New System.Windows.Forms.TextBox
        Me.txtLocation_Alias = New System.Windows.Forms.TextBox
        Me.lblLocation = New System.Windows.Forms.Label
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
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.txtPlot = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnResever = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboItemStatus
        '
        Me.cboItemStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboItemStatus.Location = New System.Drawing.Point(169, 147)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(65, 27)
        Me.cboItemStatus.TabIndex = 89
        '
        'txtSO_NO
        '
        Me.txtSO_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSO_NO.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSO_NO.Location = New System.Drawing.Point(63, 75)
        Me.txtSO_NO.Name = "txtSO_NO"
        Me.txtSO_NO.ReadOnly = True
        Me.txtSO_NO.Size = New System.Drawing.Size(172, 27)
        Me.txtSO_NO.TabIndex = 78
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(5, 243)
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
        Me.btnExit.Location = New System.Drawing.Point(126, 243)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(109, 34)
        Me.btnExit.TabIndex = 83
        Me.btnExit.Text = "ปิด"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBarcode.Location = New System.Drawing.Point(63, 51)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(171, 27)
        Me.txtBarcode.TabIndex = 74
        '
        'txtLocation_Alias
        '
        Me.txtLocation_Alias.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation_Alias.Location = New System.Drawing.Point(63, 219)
        Me.txtLocation_Alias.Name = "txtLocation_Alias"
        Me.txtLocation_Alias.Size = New System.Drawing.Size(170, 27)
        Me.txtLocation_Alias.TabIndex = 82
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(9, 222)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(79, 20)
        Me.lblLocation.Text = "จัดเก็บที่"
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_ID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_ID.Location = New System.Drawing.Point(63, 99)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(104, 27)
        Me.txtSKU_ID.TabIndex = 75
        '
        'lblBarcode
        '
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarcode.Location = New System.Drawing.Point(4, 53)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(79, 16)
        Me.lblBarcode.Text = "Barcode"
        '
        'txtTotal_Qty
        '
        Me.txtTotal_Qty.BackColor = System.Drawing.Color.White
        Me.txtTotal_Qty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal_Qty.Location = New System.Drawing.Point(63, 171)
        Me.txtTotal_Qty.Name = "txtTotal_Qty"
        Me.txtTotal_Qty.Size = New System.Drawing.Size(81, 27)
        Me.txtTotal_Qty.TabIndex = 80
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblQty.Location = New System.Drawing.Point(18, 173)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(56, 18)
        Me.lblQty.Text = "จำนวน"
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSKU_Name.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSKU_Name.Location = New System.Drawing.Point(63, 123)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(170, 27)
        Me.txtSKU_Name.TabIndex = 77
        '
        'txtSugguest_Location
        '
        Me.txtSugguest_Location.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSugguest_Location.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSugguest_Location.Location = New System.Drawing.Point(63, 195)
        Me.txtSugguest_Location.Name = "txtSugguest_Location"
        Me.txtSugguest_Location.ReadOnly = True
        Me.txtSugguest_Location.Size = New System.Drawing.Size(104, 27)
        Me.txtSugguest_Location.TabIndex = 81
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(18, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.Text = "SO No"
        '
        'lblSysLocation
        '
        Me.lblSysLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSysLocation.Location = New System.Drawing.Point(19, 198)
        Me.lblSysLocation.Name = "lblSysLocation"
        Me.lblSysLocation.Size = New System.Drawing.Size(79, 17)
        Me.lblSysLocation.Text = "แนะนำ"
        '
        'lblDESC
        '
        Me.lblDESC.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDESC.Location = New System.Drawing.Point(7, 126)
        Me.lblDESC.Name = "lblDESC"
        Me.lblDESC.Size = New System.Drawing.Size(79, 20)
        Me.lblDESC.Text = "ชื่อสินค้า"
        '
        'lblSKU_ID
        '
        Me.lblSKU_ID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSKU_ID.Location = New System.Drawing.Point(1, 102)
        Me.lblSKU_ID.Name = "lblSKU_ID"
        Me.lblSKU_ID.Size = New System.Drawing.Size(79, 20)
        Me.lblSKU_ID.Text = "รหัสสินค้า"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(13, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.Text = "ประเภท"
        '
        'cboDocumentType
        '
        Me.cboDocumentType.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboDocumentType.Location = New System.Drawing.Point(63, 2)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(171, 27)
        Me.cboDocumentType.TabIndex = 100
        '
        'txtPlot
        '
        Me.txtPlot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlot.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtPlot.Location = New System.Drawing.Point(63, 147)
        Me.txtPlot.Name = "txtPlot"
        Me.txtPlot.ReadOnly = True
        Me.txtPlot.Size = New System.Drawing.Size(81, 27)
        Me.txtPlot.TabIndex = 121
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(37, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.Text = "Lot"
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.White
        Me.txtWeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtWeight.Location = New System.Drawing.Point(169, 171)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(65, 27)
        Me.txtWeight.TabIndex = 143
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(145, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 18)
        Me.Label5.Text = "W."
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.Location = New System.Drawing.Point(170, 99)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(64, 23)
        Me.btnRefresh.TabIndex = 157
        Me.btnRefresh.Text = "Refresh"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(147, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 18)
        Me.Label4.Text = "S."
        '
        'cboCustomer
        '
        Me.cboCustomer.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboCustomer.Location = New System.Drawing.Point(63, 27)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(171, 27)
        Me.cboCustomer.TabIndex = 170
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(13, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.Text = "เจ้าของ"
        '
        'btnResever
        '
        Me.btnResever.BackColor = System.Drawing.Color.DarkOrange
        Me.btnResever.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnResever.ForeColor = System.Drawing.Color.White
        Me.btnResever.Location = New System.Drawing.Point(169, 195)
        Me.btnResever.Name = "btnResever"
        Me.btnResever.Size = New System.Drawing.Size(64, 23)
        Me.btnResever.TabIndex = 183
        Me.btnResever.Text = "จอง"
        '
        'frmReceive_Putaway
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.btnResever)
        Me.Controls.Add(Me.cboCustomer)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboItemStatus)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPlot)
        Me.Controls.Add(Me.cboDocumentType)
        Me.Controls.Add(Me.txtSO_NO)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.txtLocation_Alias)
        Me.Controls.Add(Me.txtSKU_ID)
        Me.Controls.Add(Me.txtTotal_Qty)
        Me.Controls.Add(Me.txtSKU_Name)
        Me.Controls.Add(Me.txtSugguest_Location)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lblBarcode)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblSysLocation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblDESC)
        Me.Controls.Add(Me.lblSKU_ID)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Name = "frmReceive_Putaway"
        Me.Text = "Receive Full Pallet"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtSO_NO As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents txtLocation_Alias As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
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
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents txtPlot As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnResever As System.Windows.Forms.Button
End Class
