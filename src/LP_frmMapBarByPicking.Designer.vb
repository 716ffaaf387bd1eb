<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmMapBarByPicking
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
        Me.grdSKU = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnMenu = New System.Windows.Forms.Button
        Me.btnChoose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'grdSKU
        '
        Me.grdSKU.BackgroundColor = System.Drawing.Color.White
        Me.grdSKU.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdSKU.Location = New System.Drawing.Point(2, 3)
        Me.grdSKU.Name = "grdSKU"
        Me.grdSKU.Size = New System.Drawing.Size(235, 246)
        Me.grdSKU.TabIndex = 3
        Me.grdSKU.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.HeaderText = "SKU ID"
        Me.DataGridTextBoxColumn1.MappingName = "SKU_ID"
        Me.DataGridTextBoxColumn1.Width = 150
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.HeaderText = "Barcode"
        Me.DataGridTextBoxColumn3.MappingName = "Barcode1"
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.DarkOrange
        Me.btnMenu.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnMenu.ForeColor = System.Drawing.Color.White
        Me.btnMenu.Location = New System.Drawing.Point(126, 250)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(110, 33)
        Me.btnMenu.TabIndex = 7
        Me.btnMenu.Text = "ปิด"
        '
        'btnChoose
        '
        Me.btnChoose.BackColor = System.Drawing.Color.DarkOrange
        Me.btnChoose.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnChoose.ForeColor = System.Drawing.Color.White
        Me.btnChoose.Location = New System.Drawing.Point(3, 251)
        Me.btnChoose.Name = "btnChoose"
        Me.btnChoose.Size = New System.Drawing.Size(110, 33)
        Me.btnChoose.TabIndex = 6
        Me.btnChoose.Text = "เลือก"
        '
        'LP_frmMapBarByPicking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.btnChoose)
        Me.Controls.Add(Me.grdSKU)
        Me.Name = "LP_frmMapBarByPicking"
        Me.Text = "Map Bar By Picking"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSKU As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents btnMenu As System.Windows.Forms.Button
    Friend WithEvents btnChoose As System.Windows.Forms.Button
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
End Class
