<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadingMain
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
        Me.grdSO_Status_Loading = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle3 = New System.Windows.Forms.DataGridTableStyle
        Me.Col_Withdraw_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Col_SalesOrder_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.lblTotal = New System.Windows.Forms.Label
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'grdSO_Status_Loading
        '
        Me.grdSO_Status_Loading.BackgroundColor = System.Drawing.Color.White
        Me.grdSO_Status_Loading.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSO_Status_Loading.Location = New System.Drawing.Point(2, 29)
        Me.grdSO_Status_Loading.Name = "grdSO_Status_Loading"
        Me.grdSO_Status_Loading.Size = New System.Drawing.Size(234, 201)
        Me.grdSO_Status_Loading.TabIndex = 1
        Me.grdSO_Status_Loading.TableStyles.Add(Me.DataGridTableStyle3)
        '
        'DataGridTableStyle3
        '
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.Col_Withdraw_No)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.Col_Qty)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.Col_Volume)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.Col_Weight)
        Me.DataGridTableStyle3.GridColumnStyles.Add(Me.Col_SalesOrder_No)
        '
        'Col_Withdraw_No
        '
        Me.Col_Withdraw_No.Format = ""
        Me.Col_Withdraw_No.FormatInfo = Nothing
        Me.Col_Withdraw_No.HeaderText = "Withdraw"
        Me.Col_Withdraw_No.MappingName = "Withdraw_No"
        Me.Col_Withdraw_No.Width = 100
        '
        'Col_Qty
        '
        Me.Col_Qty.Format = ""
        Me.Col_Qty.FormatInfo = Nothing
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.MappingName = "Qty"
        Me.Col_Qty.Width = 70
        '
        'Col_Volume
        '
        Me.Col_Volume.Format = ""
        Me.Col_Volume.FormatInfo = Nothing
        Me.Col_Volume.HeaderText = "ปริมาตร"
        Me.Col_Volume.MappingName = "Volume"
        Me.Col_Volume.Width = 75
        '
        'Col_Weight
        '
        Me.Col_Weight.Format = ""
        Me.Col_Weight.FormatInfo = Nothing
        Me.Col_Weight.HeaderText = "น้ำหนัก"
        Me.Col_Weight.MappingName = "Weight"
        Me.Col_Weight.Width = 75
        '
        'Col_SalesOrder_No
        '
        Me.Col_SalesOrder_No.Format = ""
        Me.Col_SalesOrder_No.FormatInfo = Nothing
        Me.Col_SalesOrder_No.HeaderText = "DO/SO"
        Me.Col_SalesOrder_No.MappingName = "SalesOrder_No"
        Me.Col_SalesOrder_No.Width = 120
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(120, 247)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(117, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ปิด"
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSelect.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelect.ForeColor = System.Drawing.Color.White
        Me.btnSelect.Location = New System.Drawing.Point(1, 247)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(119, 38)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "เลือก"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(5, 230)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(228, 16)
        Me.lblTotal.Text = "รวม : รายการ"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.BackColor = System.Drawing.Color.White
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(55, 5)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(181, 27)
        Me.txtSalesOrder_No.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.Text = "WTH"
        '
        'frmLoadingMain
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
        Me.Controls.Add(Me.grdSO_Status_Loading)
        Me.Name = "frmLoadingMain"
        Me.Text = "Loading Main"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSO_Status_Loading As System.Windows.Forms.DataGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle3 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents Col_SalesOrder_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Col_Withdraw_No As System.Windows.Forms.DataGridTextBoxColumn
End Class
