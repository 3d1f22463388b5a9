<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMbarimAbonimi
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
        Me.flpanel = New System.Windows.Forms.FlowLayoutPanel
        Me.lblLogo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'flpanel
        '
        Me.flpanel.AutoScroll = True
        Me.flpanel.BackColor = System.Drawing.Color.SkyBlue
        Me.flpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpanel.Location = New System.Drawing.Point(0, 0)
        Me.flpanel.Name = "flpanel"
        Me.flpanel.Size = New System.Drawing.Size(1028, 615)
        Me.flpanel.TabIndex = 2
        '
        'lblLogo
        '
        Me.lblLogo.AutoSize = True
        Me.lblLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLogo.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogo.ForeColor = System.Drawing.Color.Blue
        Me.lblLogo.Location = New System.Drawing.Point(456, 231)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(426, 55)
        Me.lblLogo.TabIndex = 3
        Me.lblLogo.Text = "FITNESS CENTER"
        ' Mono sizes an auto-sized label with a border too short for its text unless the label renders
        ' text the compatible way, and then draws none of the text.
        Me.lblLogo.UseCompatibleTextRendering = True
        Me.lblLogo.Visible = False
        '
        'frmMbarimAbonimi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1028, 615)
        Me.Controls.Add(Me.lblLogo)
        Me.Controls.Add(Me.flpanel)
        Me.Name = "frmMbarimAbonimi"
        Me.Text = "Mbaroi Abonimi Per:"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents flpanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblLogo As System.Windows.Forms.Label
End Class
