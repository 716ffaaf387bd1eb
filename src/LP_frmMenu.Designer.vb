<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmMenu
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LP_frmMenu))
        Me.btnPutaway = New System.Windows.Forms.Button
        Me.btnstock = New System.Windows.Forms.Button
        Me.btnPicking = New System.Windows.Forms.Button
        Me.btnRelocate = New System.Windows.Forms.Button
        Me.btnLogout = New System.Windows.Forms.Button
        Me.btnReceipt = New System.Windows.Forms.Button
        Me.btnLoading = New System.Windows.Forms.Button
        Me.btnSync = New System.Windows.Forms.Button
        Me.btnSKU = New System.Windows.Forms.Button
        Me.btnAdjust = New System.Windows.Forms.Button
        Me.bttChecker = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnPutaway
        '
        Me.btnPutaway.BackColor = System.Drawing.Color.DarkOrange
        Me.btnPutaway.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnPutaway.ForeColor = System.Drawing.Color.White
        Me.btnPutaway.Location = New System.Drawing.Point(3, 101)
        Me.btnPutaway.Name = "btnPutaway"
        Me.btnPutaway.Size = New System.Drawing.Size(117, 34)
        Me.btnPutaway.TabIndex = 1
        Me.btnPutaway.Tag = "รอจัดเก็บสินค้า"
        Me.btnPutaway.Text = "รอจัดเก็บสินค้า" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnstock
        '
        Me.btnstock.BackColor = System.Drawing.Color.DarkOrange
        Me.btnstock.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnstock.ForeColor = System.Drawing.Color.White
        Me.btnstock.Location = New System.Drawing.Point(119, 137)
        Me.btnstock.Name = "btnstock"
        Me.btnstock.Size = New System.Drawing.Size(117, 34)
        Me.btnstock.TabIndex = 7
        Me.btnstock.Tag = "เช็คสินค้าคงลัง"
        Me.btnstock.Text = "เช็คสินค้าคงลัง"
        '
        'btnPicking
        '
        Me.btnPicking.BackColor = System.Drawing.Color.DarkOrange
        Me.btnPicking.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnPicking.ForeColor = System.Drawing.Color.White
        Me.btnPicking.Location = New System.Drawing.Point(3, 137)
        Me.btnPicking.Name = "btnPicking"
        Me.btnPicking.Size = New System.Drawing.Size(117, 34)
        Me.btnPicking.TabIndex = 2
        Me.btnPicking.Tag = "รอเตรียมสินค้า"
        Me.btnPicking.Text = "รอเตรียมสินค้า"
        '
        'btnRelocate
        '
        Me.btnRelocate.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRelocate.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnRelocate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnRelocate.Location = New System.Drawing.Point(119, 65)
        Me.btnRelocate.Name = "btnRelocate"
        Me.btnRelocate.Size = New System.Drawing.Size(117, 34)
        Me.btnRelocate.TabIndex = 4
        Me.btnRelocate.Tag = "ย้ายสินค้า"
        Me.btnRelocate.Text = "ย้ายสินค้า"
        '
        'btnLogout
        '
        Me.btnLogout.BackColor = System.Drawing.Color.DarkOrange
        Me.btnLogout.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnLogout.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLogout.Location = New System.Drawing.Point(3, 245)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(117, 34)
        Me.btnLogout.TabIndex = 8
        Me.btnLogout.Text = "ออกจากระบบ"
        '
        'btnReceipt
        '
        Me.btnReceipt.BackColor = System.Drawing.Color.DarkOrange
        Me.btnReceipt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnReceipt.ForeColor = System.Drawing.Color.White
        Me.btnReceipt.Location = New System.Drawing.Point(3, 65)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Size = New System.Drawing.Size(117, 34)
        Me.btnReceipt.TabIndex = 0
        Me.btnReceipt.Tag = "รับสินค้า"
        Me.btnReceipt.Text = "รับสินค้า"
        '
        'btnLoading
        '
        Me.btnLoading.BackColor = System.Drawing.Color.DarkOrange
        Me.btnLoading.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnLoading.ForeColor = System.Drawing.Color.White
        Me.btnLoading.Location = New System.Drawing.Point(3, 209)
        Me.btnLoading.Name = "btnLoading"
        Me.btnLoading.Size = New System.Drawing.Size(117, 34)
        Me.btnLoading.TabIndex = 3
        Me.btnLoading.Tag = "รอตรวจปล่อยรถ"
        Me.btnLoading.Text = "รอตรวจปล่อยรถ"
        '
        'btnSync
        '
        Me.btnSync.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSync.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSync.ForeColor = System.Drawing.Color.White
        Me.btnSync.Location = New System.Drawing.Point(15, 30)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(44, 20)
        Me.btnSync.TabIndex = 10
        Me.btnSync.Text = "Sync"
        Me.btnSync.Visible = False
        '
        'btnSKU
        '
        Me.btnSKU.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSKU.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSKU.ForeColor = System.Drawing.Color.White
        Me.btnSKU.Location = New System.Drawing.Point(119, 173)
        Me.btnSKU.Name = "btnSKU"
        Me.btnSKU.Size = New System.Drawing.Size(117, 34)
        Me.btnSKU.TabIndex = 6
        Me.btnSKU.Tag = "ข้อมูลสินค้า"
        Me.btnSKU.Text = "ข้อมูลสินค้า"
        '
        'btnAdjust
        '
        Me.btnAdjust.BackColor = System.Drawing.Color.DarkOrange
        Me.btnAdjust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdjust.ForeColor = System.Drawing.Color.White
        Me.btnAdjust.Location = New System.Drawing.Point(119, 101)
        Me.btnAdjust.Name = "btnAdjust"
        Me.btnAdjust.Size = New System.Drawing.Size(117, 34)
        Me.btnAdjust.TabIndex = 5
        Me.btnAdjust.Tag = "ตรวจนับสินค้า"
        Me.btnAdjust.Text = "ตรวจนับสินค้า"
        '
        'bttChecker
        '
        Me.bttChecker.BackColor = System.Drawing.Color.DarkOrange
        Me.bttChecker.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.bttChecker.ForeColor = System.Drawing.Color.White
        Me.bttChecker.Location = New System.Drawing.Point(3, 173)
        Me.bttChecker.Name = "bttChecker"
        Me.bttChecker.Size = New System.Drawing.Size(117, 34)
        Me.bttChecker.TabIndex = 11
        Me.bttChecker.Tag = "รอตรวจสอบสินค้า"
        Me.bttChecker.Text = "รอตรวจสอบสินค้า"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(238, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.Location = New System.Drawing.Point(119, 245)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(117, 34)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Tag = "Refresh"
        Me.btnRefresh.Text = "Refresh"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(119, 209)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 34)
        Me.Button1.TabIndex = 16
        Me.Button1.Tag = "Map Barcode"
        Me.Button1.Text = "Map Barcode"
        '
        'LP_frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.bttChecker)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnLogout)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.btnLoading)
        Me.Controls.Add(Me.btnReceipt)
        Me.Controls.Add(Me.btnRelocate)
        Me.Controls.Add(Me.btnAdjust)
        Me.Controls.Add(Me.btnSKU)
        Me.Controls.Add(Me.btnPicking)
        Me.Controls.Add(Me.btnstock)
        Me.Controls.Add(Me.btnPutaway)
        Me.Name = "LP_frmMenu"
        Me.Text = "Menu"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPutaway As System.Windows.Forms.Button
    Friend WithEvents btnstock As System.Windows.Forms.Button
    Friend WithEvents btnPicking As System.Windows.Forms.Button
    Friend WithEvents btnRelocate As System.Windows.Forms.Button
    Friend WithEvents btnLogout As System.Windows.Forms.Button
    Friend WithEvents btnReceipt As System.Windows.Forms.Button
    Friend WithEvents btnLoading As System.Windows.Forms.Button
    Friend WithEvents btnSync As System.Windows.Forms.Button
    Friend WithEvents btnSKU As System.Windows.Forms.Button
    Friend WithEvents btnAdjust As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents bttChecker As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
