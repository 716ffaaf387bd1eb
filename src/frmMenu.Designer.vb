<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnCheckStock As System.Windows.Forms.Button
    Friend WithEvents btnPicking As System.Windows.Forms.Button
    Friend WithEvents btnRelocate As System.Windows.Forms.Button
    Friend WithEvents btnLogout As System.Windows.Forms.Button
    Friend WithEvents btnReceive As System.Windows.Forms.Button
    Friend WithEvents btnLoading As System.Windows.Forms.Button
    Friend WithEvents btnSync As System.Windows.Forms.Button
    Friend WithEvents btnAdjust As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnLoadCrossDock As System.Windows.Forms.Button
    Friend WithEvents btnTransferOrder As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.btnCheckStock = New System.Windows.Forms.Button
        Me.btnPicking = New System.Windows.Forms.Button
        Me.btnRelocate = New System.Windows.Forms.Button
        Me.btnLogout = New System.Windows.Forms.Button
        Me.btnReceive = New System.Windows.Forms.Button
        Me.btnLoading = New System.Windows.Forms.Button
        Me.btnSync = New System.Windows.Forms.Button
        Me.btnAdjust = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnLoadCrossDock = New System.Windows.Forms.Button
        Me.btnTransferOrder = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnCheckStock
        '
        Me.btnCheckStock.BackColor = System.Drawing.Color.DarkOrange
        Me.btnCheckStock.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnCheckStock.ForeColor = System.Drawing.Color.White
        Me.btnCheckStock.Location = New System.Drawing.Point(118, 191)
        Me.btnCheckStock.Name = "btnCheckStock"
        Me.btnCheckStock.Size = New System.Drawing.Size(117, 48)
        Me.btnCheckStock.TabIndex = 7
        Me.btnCheckStock.Tag = "เช็คสินค้าคงคลัง"
        Me.btnCheckStock.Text = "เช็คสินค้าคงคลัง"
        '
        'btnPicking
        '
        Me.btnPicking.BackColor = System.Drawing.Color.DarkOrange
        Me.btnPicking.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPicking.ForeColor = System.Drawing.Color.White
        Me.btnPicking.Location = New System.Drawing.Point(2, 95)
        Me.btnPicking.Name = "btnPicking"
        Me.btnPicking.Size = New System.Drawing.Size(117, 48)
        Me.btnPicking.TabIndex = 2
        Me.btnPicking.Tag = "เบิกสินค้า"
        Me.btnPicking.Text = "เบิกสินค้า" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0]"
        '
        'btnRelocate
        '
        Me.btnRelocate.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRelocate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnRelocate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnRelocate.Location = New System.Drawing.Point(118, 47)
        Me.btnRelocate.Name = "btnRelocate"
        Me.btnRelocate.Size = New System.Drawing.Size(117, 48)
        Me.btnRelocate.TabIndex = 4
        Me.btnRelocate.Tag = "ย้ายสินค้าทั่วไป"
        Me.btnRelocate.Text = "ย้ายสินค้าทั่วไป"
        '
        'btnLogout
        '
        Me.btnLogout.BackColor = System.Drawing.Color.DarkOrange
        Me.btnLogout.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLogout.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLogout.Location = New System.Drawing.Point(118, 239)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(117, 47)
        Me.btnLogout.TabIndex = 8
        Me.btnLogout.Text = "ออกจากระบบ"
        '
        'btnReceive
        '
        Me.btnReceive.BackColor = System.Drawing.Color.DarkOrange
        Me.btnReceive.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnReceive.ForeColor = System.Drawing.Color.White
        Me.btnReceive.Location = New System.Drawing.Point(2, 47)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(117, 48)
        Me.btnReceive.TabIndex = 0
        Me.btnReceive.Tag = "รับและจัดเก็บ"
        Me.btnReceive.Text = "รับและจัดเก็บ"
        '
        'btnLoading
        '
        Me.btnLoading.BackColor = System.Drawing.Color.DarkOrange
        Me.btnLoading.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLoading.ForeColor = System.Drawing.Color.White
        Me.btnLoading.Location = New System.Drawing.Point(2, 143)
        Me.btnLoading.Name = "btnLoading"
        Me.btnLoading.Size = New System.Drawing.Size(117, 48)
        Me.btnLoading.TabIndex = 3
        Me.btnLoading.Tag = "Load สินค้าขึ้นรถ"
        Me.btnLoading.Text = "Load สินค้าขึ้นรถ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0]"
        '
        'btnSync
        '
        Me.btnSync.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSync.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSync.ForeColor = System.Drawing.Color.White
        Me.btnSync.Location = New System.Drawing.Point(15, 11)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(44, 20)
        Me.btnSync.TabIndex = 10
        Me.btnSync.Text = "Sync"
        Me.btnSync.Visible = False
        '
        'btnAdjust
        '
        Me.btnAdjust.BackColor = System.Drawing.Color.DarkOrange
        Me.btnAdjust.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdjust.ForeColor = System.Drawing.Color.White
        Me.btnAdjust.Location = New System.Drawing.Point(118, 143)
        Me.btnAdjust.Name = "btnAdjust"
        Me.btnAdjust.Size = New System.Drawing.Size(117, 48)
        Me.btnAdjust.TabIndex = 5
        Me.btnAdjust.Tag = "ตรวจนับสินค้า"
        Me.btnAdjust.Text = "ตรวจนับสินค้า" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0]"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(238, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.DarkOrange
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.Location = New System.Drawing.Point(2, 239)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(117, 47)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Tag = "Refresh"
        Me.btnRefresh.Text = "Refresh"
        '
        'btnLoadCrossDock
        '
        Me.btnLoadCrossDock.BackColor = System.Drawing.Color.DarkOrange
        Me.btnLoadCrossDock.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLoadCrossDock.ForeColor = System.Drawing.Color.White
        Me.btnLoadCrossDock.Location = New System.Drawing.Point(2, 191)
        Me.btnLoadCrossDock.Name = "btnLoadCrossDock"
        Me.btnLoadCrossDock.Size = New System.Drawing.Size(117, 48)
        Me.btnLoadCrossDock.TabIndex = 16
        Me.btnLoadCrossDock.Tag = "Load CrossDock"
        Me.btnLoadCrossDock.Text = "Load CrossDock" & Global.Microsoft.VisualBasic.ChrW(13)
        '
        'btnTransferOrder
        '
        Me.btnTransferOrder.BackColor = System.Drawing.Color.DarkOrange
        Me.btnTransferOrder.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnTransferOrder.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnTransferOrder.Location = New System.Drawing.Point(118, 95)
        Me.btnTransferOrder.Name = "btnTransferOrder"
        Me.btnTransferOrder.Size = New System.Drawing.Size(117, 48)
        Me.btnTransferOrder.TabIndex = 4
        Me.btnTransferOrder.Tag = "ใบสั่งงานย้าย"
        Me.btnTransferOrder.Text = "ใบสั่งงานย้าย" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0]"
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnLoadCrossDock)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnLogout)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.btnLoading)
        Me.Controls.Add(Me.btnReceive)
        Me.Controls.Add(Me.btnTransferOrder)
        Me.Controls.Add(Me.btnRelocate)
        Me.Controls.Add(Me.btnAdjust)
        Me.Controls.Add(Me.btnPicking)
        Me.Controls.Add(Me.btnCheckStock)
        Me.Name = "frmMenu"
        Me.Text = "Main Menu"
        Me.ResumeLayout(False)

    End Sub

End Class
