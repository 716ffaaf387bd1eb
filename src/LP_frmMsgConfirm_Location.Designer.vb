<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmMsgConfirm_Location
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
    Friend WithEvents bntNo As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents txtLocation_Alias As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.bntNo = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.Label
        Me.txtLocation_Alias = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'bntNo
        '
        Me.bntNo.BackColor = System.Drawing.Color.DarkOrange
        Me.bntNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.bntNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bntNo.ForeColor = System.Drawing.Color.White
        Me.bntNo.Location = New System.Drawing.Point(139, 71)
        Me.bntNo.Name = "bntNo"
        Me.bntNo.Size = New System.Drawing.Size(96, 32)
        Me.bntNo.TabIndex = 1
        Me.bntNo.Text = "ยกเลิก"
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMsg.Location = New System.Drawing.Point(3, 5)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(232, 30)
        Me.lblMsg.Text = "กรุณายืนยันตำแหน่งจัดเก็บอีกครั้ง"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLocation_Alias
        '
        Me.txtLocation_Alias.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txtLocation_Alias.Location = New System.Drawing.Point(2, 33)
        Me.txtLocation_Alias.Name = "txtLocation_Alias"
        Me.txtLocation_Alias.Size = New System.Drawing.Size(234, 32)
        Me.txtLocation_Alias.TabIndex = 0
        '
        'LP_frmMsgConfirm_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(238, 109)
        Me.Controls.Add(Me.txtLocation_Alias)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.bntNo)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LP_frmMsgConfirm_Location"
        Me.Text = "CONFIRM LOCATION"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
