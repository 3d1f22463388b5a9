<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNryshoLogon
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
        Me.pb = New System.Windows.Forms.PictureBox()
        Me.btnNryshoFoton = New System.Windows.Forms.Button()
        Me.btnNdryshoEmrin = New System.Windows.Forms.Button()
        Me.gboxNdryshoLogon = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblURuajtMeSukses = New System.Windows.Forms.Label()
        Me.btnRuaj = New System.Windows.Forms.Button()
        Me.txtLogo = New System.Windows.Forms.TextBox()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxNdryshoLogon.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb
        '
        Me.pb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb.Location = New System.Drawing.Point(0, 0)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(1028, 679)
        Me.pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb.TabIndex = 0
        Me.pb.TabStop = False
        '
        'btnNryshoFoton
        '
        Me.btnNryshoFoton.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnNryshoFoton.Location = New System.Drawing.Point(30, 67)
        Me.btnNryshoFoton.Name = "btnNryshoFoton"
        Me.btnNryshoFoton.Size = New System.Drawing.Size(94, 29)
        Me.btnNryshoFoton.TabIndex = 1
        Me.btnNryshoFoton.Text = "Ndrysho Foton"
        Me.btnNryshoFoton.UseVisualStyleBackColor = False
        '
        'btnNdryshoEmrin
        '
        Me.btnNdryshoEmrin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnNdryshoEmrin.Location = New System.Drawing.Point(30, 166)
        Me.btnNdryshoEmrin.Name = "btnNdryshoEmrin"
        Me.btnNdryshoEmrin.Size = New System.Drawing.Size(94, 29)
        Me.btnNdryshoEmrin.TabIndex = 2
        Me.btnNdryshoEmrin.Text = "Ndrysho Emrin"
        Me.btnNdryshoEmrin.UseVisualStyleBackColor = False
        '
        'gboxNdryshoLogon
        '
        Me.gboxNdryshoLogon.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gboxNdryshoLogon.Controls.Add(Me.Button1)
        Me.gboxNdryshoLogon.Controls.Add(Me.Button2)
        Me.gboxNdryshoLogon.Controls.Add(Me.lblURuajtMeSukses)
        Me.gboxNdryshoLogon.Controls.Add(Me.btnRuaj)
        Me.gboxNdryshoLogon.Controls.Add(Me.txtLogo)
        Me.gboxNdryshoLogon.Controls.Add(Me.pbLogo)
        Me.gboxNdryshoLogon.Controls.Add(Me.btnNdryshoEmrin)
        Me.gboxNdryshoLogon.Controls.Add(Me.btnNryshoFoton)
        Me.gboxNdryshoLogon.Location = New System.Drawing.Point(180, 198)
        Me.gboxNdryshoLogon.Name = "gboxNdryshoLogon"
        Me.gboxNdryshoLogon.Size = New System.Drawing.Size(444, 272)
        Me.gboxNdryshoLogon.TabIndex = 3
        Me.gboxNdryshoLogon.TabStop = False
        Me.gboxNdryshoLogon.Text = "Ndrysho Logon"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(153, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 37)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(377, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 37)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblURuajtMeSukses
        '
        Me.lblURuajtMeSukses.AutoSize = True
        Me.lblURuajtMeSukses.ForeColor = System.Drawing.Color.Green
        Me.lblURuajtMeSukses.Location = New System.Drawing.Point(174, 234)
        Me.lblURuajtMeSukses.Name = "lblURuajtMeSukses"
        Me.lblURuajtMeSukses.Size = New System.Drawing.Size(91, 13)
        Me.lblURuajtMeSukses.TabIndex = 6
        Me.lblURuajtMeSukses.Text = "U ruajt me sukses"
        Me.lblURuajtMeSukses.Visible = False
        '
        'btnRuaj
        '
        Me.btnRuaj.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnRuaj.Location = New System.Drawing.Point(316, 226)
        Me.btnRuaj.Name = "btnRuaj"
        Me.btnRuaj.Size = New System.Drawing.Size(94, 29)
        Me.btnRuaj.TabIndex = 5
        Me.btnRuaj.Text = "RUAJ"
        Me.btnRuaj.UseVisualStyleBackColor = False
        '
        'txtLogo
        '
        Me.txtLogo.Enabled = False
        Me.txtLogo.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogo.Location = New System.Drawing.Point(153, 168)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Size = New System.Drawing.Size(257, 27)
        Me.txtLogo.TabIndex = 4
        '
        'pbLogo
        '
        Me.pbLogo.Enabled = False
        Me.pbLogo.Location = New System.Drawing.Point(191, 19)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(180, 121)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLogo.TabIndex = 3
        Me.pbLogo.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Files(*.jpg; *.png; *.gif; *.bmp)|*.jpg; *.jpeg; *.png; *.gif; *.bmp"
        '
        'frmNryshoLogon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1028, 679)
        Me.Controls.Add(Me.gboxNdryshoLogon)
        Me.Controls.Add(Me.pb)
        Me.Name = "frmNryshoLogon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nrysho Logon"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxNdryshoLogon.ResumeLayout(False)
        Me.gboxNdryshoLogon.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents btnNryshoFoton As System.Windows.Forms.Button
    Friend WithEvents btnNdryshoEmrin As System.Windows.Forms.Button
    Friend WithEvents gboxNdryshoLogon As System.Windows.Forms.GroupBox
    Friend WithEvents txtLogo As System.Windows.Forms.TextBox
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnRuaj As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblURuajtMeSukses As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
