<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_frmMapping_Barcode_LP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEdit_SKU = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdSKU_In_Location = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.SuspendLayout()
        '
        'btnEdit_SKU
        '
        Me.btnEdit_SKU.BackColor = System.Drawing.Color.DarkOrange
        Me.btnEdit_SKU.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnEdit_SKU.ForeColor = System.Drawing.Color.White
        Me.btnEdit_SKU.Location = New System.Drawing.Point(3, 255)
        Me.btnEdit_SKU.Name = "btnEdit_SKU"
        Me.btnEdit_SKU.Size = New System.Drawing.Size(107, 31)
        Me.btnEdit_SKU.TabIndex = 0
        Me.btnEdit_SKU.Text = "เลือก"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.DarkOrange
        Me.btnBack.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBack.ForeColor = System.Drawing.Color.White
        Me.btnBack.Location = New System.Drawing.Point(142, 255)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(93, 31)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "ปิด"
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtLocation.Location = New System.Drawing.Point(53, 3)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(182, 23)
        Me.txtLocation.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 20)
        Me.Label1.Text = "ตำแหน่ง"
        '
        'grdSKU_In_Location
        '
        Me.grdSKU_In_Location.BackgroundColor = System.Drawing.Color.White
        Me.grdSKU_In_Location.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grdSKU_In_Location.Location = New System.Drawing.Point(3, 28)
        Me.grdSKU_In_Location.Name = "grdSKU_In_Location"
        Me.grdSKU_In_Location.Size = New System.Drawing.Size(232, 225)
        Me.grdSKU_In_Location.TabIndex = 10
        Me.grdSKU_In_Location.TableStyles.Add(Me.DataGridTableStyle2)
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.DataGridTextBoxColumn5)
        Me.DataGridTableStyle2.GridColumnStyles.Add(Me.DataGridTextBoxColumn6)
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.HeaderText = "รหัสสินค้า"
        Me.DataGridTextBoxColumn5.MappingName = "Sku_Id"
        Me.DataGridTextBoxColumn5.Width = 250
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.HeaderText = "จอง"
        Me.DataGridTextBoxColumn6.MappingName = "ReserveQty"
        '
        'LP_frmMapping_Barcode_LP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(238, 289)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnEdit_SKU)
        Me.Controls.Add(Me.grdSKU_In_Location)
        Me.Name = "LP_frmMapping_Barcode_LP"
        Me.Text = "SEARCH SKU BY PRODUCT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnEdit_SKU As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdSKU_In_Location As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
End Class
