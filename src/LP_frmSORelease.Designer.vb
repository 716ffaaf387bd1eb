<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmSORelease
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox
        Me.grdSalesOrder = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_SalesOrder_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Withdraw_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.Text = "DO/SO"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.BackColor = System.Drawing.Color.White
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(55, 3)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(181, 24)
        Me.txtSalesOrder_No.TabIndex = 0
        '
        'grdSalesOrder
        '
        Me.grdSalesOrder.AllowSorting = False
        Me.grdSalesOrder.BackgroundColor = System.Drawing.Color.White
        Me.grdSalesOrder.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSalesOrder.Location = New System.Drawing.Point(2, 29)
        Me.grdSalesOrder.Name = "grdSalesOrder"
        Me.grdSalesOrder.Size = New System.Drawing.Size(234, 201)
        Me.grdSalesOrder.TabIndex = 1
        Me.grdSalesOrder.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_SalesOrder_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Withdraw_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Qty)
        '
        'col_SalesOrder_No
        '
        Me.col_SalesOrder_No.Format = ""
        Me.col_SalesOrder_No.FormatInfo = Nothing
        Me.col_SalesOrder_No.HeaderText = "DO/SO"
        Me.col_SalesOrder_No.MappingName = "SalesOrder_No"
        Me.col_SalesOrder_No.Width = 110
        '
        'col_Withdraw_No
        '
        Me.col_Withdraw_No.Format = ""
        Me.col_Withdraw_No.FormatInfo = Nothing
        Me.col_Withdraw_No.HeaderText = "Withdraw"
        Me.col_Withdraw_No.MappingName = "Withdraw_No"
        Me.col_Withdraw_No.Width = 100
        '
        'col_Qty
        '
        Me.col_Qty.Format = ""
        Me.col_Qty.FormatInfo = Nothing
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.MappingName = "Qty"
        Me.col_Qty.Width = 60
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
        Me.btnSelect.Size = New System.Drawing.Size(119, 38)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "เลือก"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(120, 247)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(117, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ปิด"
        '
        'LP_frmSORelease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.txtSalesOrder_No)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdSalesOrder)
        Me.Name = "LP_frmSORelease"
        Me.Text = "SO RELEASE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents grdSalesOrder As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_SalesOrder_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Withdraw_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
