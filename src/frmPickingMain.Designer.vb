<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPickingMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdWithdraw = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Withdraw_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnPick = New System.Windows.Forms.Button
        Me.btnSO = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'grdWithdraw
        '
        Me.grdWithdraw.AllowSorting = False
        Me.grdWithdraw.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdraw.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdWithdraw.Location = New System.Drawing.Point(2, 3)
        Me.grdWithdraw.Name = "grdWithdraw"
        Me.grdWithdraw.Size = New System.Drawing.Size(234, 225)
        Me.grdWithdraw.TabIndex = 0
        Me.grdWithdraw.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Withdraw_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Qty)
        '
        'col_Withdraw_No
        '
        Me.col_Withdraw_No.Format = ""
        Me.col_Withdraw_No.FormatInfo = Nothing
        Me.col_Withdraw_No.HeaderText = "ใบเบิก"
        Me.col_Withdraw_No.MappingName = "Withdraw_No"
        Me.col_Withdraw_No.Width = 120
        '
        'col_Qty
        '
        Me.col_Qty.Format = ""
        Me.col_Qty.FormatInfo = Nothing
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.MappingName = "Qty"
        Me.col_Qty.Width = 70
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(5, 230)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(228, 16)
        Me.lblTotal.Text = "รวม : รายการ"
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSelect.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(1, 247)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(59, 38)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "เลือก"
        '
        'btnPick
        '
        Me.btnPick.BackColor = System.Drawing.Color.DarkOrange
        Me.btnPick.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPick.ForeColor = System.Drawing.Color.White
        Me.btnPick.Location = New System.Drawing.Point(60, 247)
        Me.btnPick.Name = "btnPick"
        Me.btnPick.Size = New System.Drawing.Size(59, 38)
        Me.btnPick.TabIndex = 2
        Me.btnPick.Text = "เบิก"
        '
        'btnSO
        '
        Me.btnSO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSO.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSO.ForeColor = System.Drawing.Color.White
        Me.btnSO.Location = New System.Drawing.Point(119, 247)
        Me.btnSO.Name = "btnSO"
        Me.btnSO.Size = New System.Drawing.Size(59, 38)
        Me.btnSO.TabIndex = 3
        Me.btnSO.Text = "DO/SO"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(178, 247)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(59, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ปิด"
        '
        'frmPickingMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnPick)
        Me.Controls.Add(Me.btnSO)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdWithdraw)
        Me.Name = "frmPickingMain"
        Me.Text = "Picking Main"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdWithdraw As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_Withdraw_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnPick As System.Windows.Forms.Button
    Friend WithEvents btnSO As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
