<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmSearchPO_NO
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
        Me.lblPO_No = New System.Windows.Forms.Label
        Me.txtSearchPO_NO = New System.Windows.Forms.TextBox
        Me.grdSearchPO_NO = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_PurchaseOrder_No = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Sum_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnSelectPO_NO = New System.Windows.Forms.Button
        Me.btnCanclePO_NO = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSearchTypePO = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblPO_No
        '
        Me.lblPO_No.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPO_No.Location = New System.Drawing.Point(8, 33)
        Me.lblPO_No.Name = "lblPO_No"
        Me.lblPO_No.Size = New System.Drawing.Size(78, 17)
        Me.lblPO_No.Text = "เลขที่เอกสาร"
        '
        'txtSearchPO_NO
        '
        Me.txtSearchPO_NO.Location = New System.Drawing.Point(92, 30)
        Me.txtSearchPO_NO.Name = "txtSearchPO_NO"
        Me.txtSearchPO_NO.Size = New System.Drawing.Size(141, 23)
        Me.txtSearchPO_NO.TabIndex = 7
        '
        'grdSearchPO_NO
        '
        Me.grdSearchPO_NO.BackgroundColor = System.Drawing.Color.White
        Me.grdSearchPO_NO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdSearchPO_NO.Location = New System.Drawing.Point(4, 55)
        Me.grdSearchPO_NO.Name = "grdSearchPO_NO"
        Me.grdSearchPO_NO.Size = New System.Drawing.Size(230, 193)
        Me.grdSearchPO_NO.TabIndex = 8
        Me.grdSearchPO_NO.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_PurchaseOrder_No)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Description)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Sum_Qty)
        '
        'col_PurchaseOrder_No
        '
        Me.col_PurchaseOrder_No.HeaderText = "เลขที่เอกสาร"
        Me.col_PurchaseOrder_No.MappingName = "PurchaseOrder_No"
        '
        'col_Description
        '
        Me.col_Description.HeaderText = "PO No"
        Me.col_Description.MappingName = "PO_No_LP"
        Me.col_Description.Width = 100
        '
        'col_Sum_Qty
        '
        Me.col_Sum_Qty.HeaderText = "จำนวน"
        Me.col_Sum_Qty.MappingName = "Sum_Qty"
        Me.col_Sum_Qty.Width = 48
        '
        'btnSelectPO_NO
        '
        Me.btnSelectPO_NO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnSelectPO_NO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSelectPO_NO.ForeColor = System.Drawing.Color.White
        Me.btnSelectPO_NO.Location = New System.Drawing.Point(3, 250)
        Me.btnSelectPO_NO.Name = "btnSelectPO_NO"
        Me.btnSelectPO_NO.Size = New System.Drawing.Size(92, 34)
        Me.btnSelectPO_NO.TabIndex = 9
        Me.btnSelectPO_NO.Text = "เลือก"
        '
        'btnCanclePO_NO
        '
        Me.btnCanclePO_NO.BackColor = System.Drawing.Color.DarkOrange
        Me.btnCanclePO_NO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCanclePO_NO.ForeColor = System.Drawing.Color.White
        Me.btnCanclePO_NO.Location = New System.Drawing.Point(96, 250)
        Me.btnCanclePO_NO.Name = "btnCanclePO_NO"
        Me.btnCanclePO_NO.Size = New System.Drawing.Size(71, 34)
        Me.btnCanclePO_NO.TabIndex = 10
        Me.btnCanclePO_NO.Text = "Clear"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkOrange
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(171, 250)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(62, 34)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "ปิด"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 17)
        Me.Label1.Text = "ประเภทเอกสาร"
        '
        'cboSearchTypePO
        '
        Me.cboSearchTypePO.Location = New System.Drawing.Point(92, 5)
        Me.cboSearchTypePO.Name = "cboSearchTypePO"
        Me.cboSearchTypePO.Size = New System.Drawing.Size(140, 23)
        Me.cboSearchTypePO.TabIndex = 14
        '
        'LP_frmSearchPO_NO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.cboSearchTypePO)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCanclePO_NO)
        Me.Controls.Add(Me.btnSelectPO_NO)
        Me.Controls.Add(Me.grdSearchPO_NO)
        Me.Controls.Add(Me.txtSearchPO_NO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPO_No)
        Me.Name = "LP_frmSearchPO_NO"
        Me.Text = "RECIEVE REF PO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPO_No As System.Windows.Forms.Label
    Friend WithEvents txtSearchPO_NO As System.Windows.Forms.TextBox
    Friend WithEvents grdSearchPO_NO As System.Windows.Forms.DataGrid
    Friend WithEvents btnSelectPO_NO As System.Windows.Forms.Button
    Friend WithEvents btnCanclePO_NO As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_PurchaseOrder_No As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSearchTypePO As System.Windows.Forms.ComboBox
    Friend WithEvents col_Sum_Qty As System.Windows.Forms.DataGridTextBoxColumn

End Class
