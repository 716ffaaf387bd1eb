<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransferOrderMain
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
        Me.lblTransfer_No = New System.Windows.Forms.Label
        Me.cboTransfer = New System.Windows.Forms.ComboBox
        Me.grdTransferItem = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.col_Sku_Id = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_New_Location_Alias = New System.Windows.Forms.DataGridTextBoxColumn
        Me.col_STATE = New System.Windows.Forms.DataGridTextBoxColumn
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTransfer_No
        '
        Me.lblTransfer_No.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTransfer_No.Location = New System.Drawing.Point(4, 6)
        Me.lblTransfer_No.Name = "lblTransfer_No"
        Me.lblTransfer_No.Size = New System.Drawing.Size(76, 20)
        Me.lblTransfer_No.Text = "ใบสั่งย้าย"
        '
        'cboTransfer
        '
        Me.cboTransfer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransfer.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cboTransfer.Location = New System.Drawing.Point(80, 3)
        Me.cboTransfer.Name = "cboTransfer"
        Me.cboTransfer.Size = New System.Drawing.Size(155, 23)
        Me.cboTransfer.TabIndex = 0
        '
        'grdTransferItem
        '
        Me.grdTransferItem.AllowSorting = False
        Me.grdTransferItem.BackgroundColor = System.Drawing.Color.White
        Me.grdTransferItem.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdTransferItem.Location = New System.Drawing.Point(1, 30)
        Me.grdTransferItem.Name = "grdTransferItem"
        Me.grdTransferItem.Size = New System.Drawing.Size(236, 177)
        Me.grdTransferItem.TabIndex = 1
        Me.grdTransferItem.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Sku_Id)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Qty)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_Location_Alias)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_New_Location_Alias)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.col_STATE)
        '
        'col_Sku_Id
        '
        Me.col_Sku_Id.Format = ""
        Me.col_Sku_Id.FormatInfo = Nothing
        Me.col_Sku_Id.HeaderText = "สินค้า"
        Me.col_Sku_Id.MappingName = "Sku_Id"
        Me.col_Sku_Id.Width = 80
        '
        'col_Qty
        '
        Me.col_Qty.Format = ""
        Me.col_Qty.FormatInfo = Nothing
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.MappingName = "Qty"
        Me.col_Qty.Width = 50
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.Format = ""
        Me.col_Location_Alias.FormatInfo = Nothing
        Me.col_Location_Alias.HeaderText = "จาก"
        Me.col_Location_Alias.MappingName = "Location_Alias"
        Me.col_Location_Alias.Width = 70
        '
        'col_New_Location_Alias
        '
        Me.col_New_Location_Alias.Format = ""
        Me.col_New_Location_Alias.FormatInfo = Nothing
        Me.col_New_Location_Alias.HeaderText = "ไป"
        Me.col_New_Location_Alias.MappingName = "New_Location_Alias"
        Me.col_New_Location_Alias.Width = 70
        '
        'col_STATE
        '
        Me.col_STATE.Format = ""
        Me.col_STATE.FormatInfo = Nothing
        Me.col_STATE.HeaderText = "สถานะ"
        Me.col_STATE.MappingName = "STATE"
        Me.col_STATE.Width = 60
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.Location = New System.Drawing.Point(4, 216)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(96, 20)
        Me.lblLocation.Text = "ตำแหน่งใหม่"
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.Color.White
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(100, 213)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(135, 24)
        Me.txtLocation.TabIndex = 2
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.DarkOrange
        Me.btnConfirm.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnConfirm.ForeColor = System.Drawing.Color.White
        Me.btnConfirm.Location = New System.Drawing.Point(1, 247)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(119, 38)
        Me.btnConfirm.TabIndex = 3
        Me.btnConfirm.Text = "ยืนยัน"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(120, 247)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(117, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ปิด"
        '
        'frmTransferOrderMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.grdTransferItem)
        Me.Controls.Add(Me.cboTransfer)
        Me.Controls.Add(Me.lblTransfer_No)
        Me.Name = "frmTransferOrderMain"
        Me.Text = "Transfer Order"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTransfer_No As System.Windows.Forms.Label
    Friend WithEvents cboTransfer As System.Windows.Forms.ComboBox
    Friend WithEvents grdTransferItem As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents col_Sku_Id As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_New_Location_Alias As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents col_STATE As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
