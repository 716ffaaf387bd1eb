<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmReceiptMode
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
        Me.btnPO = New System.Windows.Forms.Button()
        Me.btnNonPO = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnPO
        '
        Me.btnPO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnPO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnPO.ForeColor = System.Drawing.Color.White
        Me.btnPO.Location = New System.Drawing.Point(25, 22)
        Me.btnPO.Name = "btnPO"
        Me.btnPO.Size = New System.Drawing.Size(189, 34)
        Me.btnPO.TabIndex = 1
        Me.btnPO.Tag = ""
        Me.btnPO.Text = "รับสินค้าทั่วไป"
        '
        'btnNonPO
        '
        Me.btnNonPO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnNonPO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNonPO.ForeColor = System.Drawing.Color.White
        Me.btnNonPO.Location = New System.Drawing.Point(25, 75)
        Me.btnNonPO.Name = "btnNonPO"
        Me.btnNonPO.Size = New System.Drawing.Size(189, 34)
        Me.btnNonPO.TabIndex = 2
        Me.btnNonPO.Tag = ""
        Me.btnNonPO.Text = "รับฝากสินค้า"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(25, 122)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(189, 34)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Tag = ""
        Me.btnExit.Text = "ออก"
        '
        'LP_frmReceiptMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(238, 279)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnNonPO)
        Me.Controls.Add(Me.btnPO)
        Me.Name = "LP_frmReceiptMode"
        Me.Text = "RECIEVE MODE"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPO As System.Windows.Forms.Button
    Friend WithEvents btnNonPO As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
