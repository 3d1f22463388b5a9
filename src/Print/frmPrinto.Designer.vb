Namespace Print
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dataGrid As System.Windows.Forms.DataGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrinto))
        Me.dataGrid = New System.Windows.Forms.DataGrid
        Me.btnPrinto = New System.Windows.Forms.Button
        Me.btnShiko = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dataGrid
        '
        Me.dataGrid.AllowSorting = False
        Me.dataGrid.BackColor = System.Drawing.Color.White
        Me.dataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dataGrid.DataMember = ""
        Me.dataGrid.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataGrid.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dataGrid.HeaderForeColor = System.Drawing.Color.Red
        Me.dataGrid.Location = New System.Drawing.Point(359, -1)
        Me.dataGrid.Name = "dataGrid"
        Me.dataGrid.PreferredColumnWidth = 150
        Me.dataGrid.ReadOnly = True
        Me.dataGrid.Size = New System.Drawing.Size(662, 555)
        Me.dataGrid.TabIndex = 0
        '
        'btnPrinto
        '
        Me.btnPrinto.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrinto.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrinto.Location = New System.Drawing.Point(916, 580)
        Me.btnPrinto.Name = "btnPrinto"
        Me.btnPrinto.Size = New System.Drawing.Size(105, 39)
        Me.btnPrinto.TabIndex = 1
        Me.btnPrinto.Text = "Printo"
        Me.btnPrinto.UseVisualStyleBackColor = False
        '
        'btnShiko
        '
        Me.btnShiko.BackColor = System.Drawing.SystemColors.Control
        Me.btnShiko.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShiko.Location = New System.Drawing.Point(758, 580)
        Me.btnShiko.Name = "btnShiko"
        Me.btnShiko.Size = New System.Drawing.Size(105, 39)
        Me.btnShiko.TabIndex = 0
        Me.btnShiko.Text = "Shiko"
        Me.btnShiko.UseVisualStyleBackColor = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmPrinto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 679)
        Me.Controls.Add(Me.btnShiko)
        Me.Controls.Add(Me.btnPrinto)
        Me.Controls.Add(Me.dataGrid)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPrinto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printo te gjitha te dhenat"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrinto As System.Windows.Forms.Button
    Friend WithEvents btnShiko As System.Windows.Forms.Button
End Class
End Namespace
