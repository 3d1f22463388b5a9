<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFshijProfil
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
        Me.components = New System.ComponentModel.Container
        Me.picRuaj = New System.Windows.Forms.PictureBox
        Me.lblkorniza = New System.Windows.Forms.Label
        Me.lblDitaMuajiViti = New System.Windows.Forms.Label
        Me.lblPaguarDeriMeDt = New System.Windows.Forms.Label
        Me.dtpRegjistrim = New System.Windows.Forms.DateTimePicker
        Me.txtEmer = New System.Windows.Forms.TextBox
        Me.txtMbiemer = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblProfiliIKlientit = New System.Windows.Forms.Label
        Me.lblDtRegjistrimit = New System.Windows.Forms.Label
        Me.lblEmer = New System.Windows.Forms.Label
        Me.lblMbiemer = New System.Windows.Forms.Label
        Me.btnFshijKlient = New System.Windows.Forms.Button
        Me.btnAnullo = New System.Windows.Forms.Button
        Me.btnMbyll = New System.Windows.Forms.Button
        Me.gboxTeDhenat = New System.Windows.Forms.GroupBox
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTeDhenat.SuspendLayout()
        Me.SuspendLayout()
        '
        'picRuaj
        '
        Me.picRuaj.Location = New System.Drawing.Point(415, 71)
        Me.picRuaj.Name = "picRuaj"
        Me.picRuaj.Size = New System.Drawing.Size(230, 230)
        Me.picRuaj.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRuaj.TabIndex = 83
        Me.picRuaj.TabStop = False
        Me.picRuaj.Visible = False
        '
        'lblkorniza
        '
        Me.lblkorniza.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblkorniza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkorniza.Enabled = False
        Me.lblkorniza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblkorniza.Location = New System.Drawing.Point(406, 63)
        Me.lblkorniza.Name = "lblkorniza"
        Me.lblkorniza.Size = New System.Drawing.Size(249, 249)
        Me.lblkorniza.TabIndex = 82
        Me.lblkorniza.Text = "Label2"
        Me.lblkorniza.Visible = False
        '
        'lblDitaMuajiViti
        '
        Me.lblDitaMuajiViti.BackColor = System.Drawing.Color.Lime
        Me.lblDitaMuajiViti.Enabled = False
        Me.lblDitaMuajiViti.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDitaMuajiViti.ForeColor = System.Drawing.Color.Black
        Me.lblDitaMuajiViti.Location = New System.Drawing.Point(157, 202)
        Me.lblDitaMuajiViti.Name = "lblDitaMuajiViti"
        Me.lblDitaMuajiViti.Size = New System.Drawing.Size(200, 22)
        Me.lblDitaMuajiViti.TabIndex = 79
        Me.lblDitaMuajiViti.Text = "dita-muaji-viti"
        '
        'lblPaguarDeriMeDt
        '
        Me.lblPaguarDeriMeDt.AutoSize = True
        Me.lblPaguarDeriMeDt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaguarDeriMeDt.Location = New System.Drawing.Point(72, 202)
        Me.lblPaguarDeriMeDt.Name = "lblPaguarDeriMeDt"
        Me.lblPaguarDeriMeDt.Size = New System.Drawing.Size(76, 20)
        Me.lblPaguarDeriMeDt.TabIndex = 78
        Me.lblPaguarDeriMeDt.Text = "Paguar   :"
        '
        'dtpRegjistrim
        '
        Me.dtpRegjistrim.Enabled = False
        Me.dtpRegjistrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRegjistrim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRegjistrim.Location = New System.Drawing.Point(157, 148)
        Me.dtpRegjistrim.Name = "dtpRegjistrim"
        Me.dtpRegjistrim.Size = New System.Drawing.Size(200, 27)
        Me.dtpRegjistrim.TabIndex = 72
        '
        'txtEmer
        '
        Me.txtEmer.Enabled = False
        Me.txtEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmer.Location = New System.Drawing.Point(157, 34)
        Me.txtEmer.Name = "txtEmer"
        Me.txtEmer.Size = New System.Drawing.Size(200, 27)
        Me.txtEmer.TabIndex = 70
        '
        'txtMbiemer
        '
        Me.txtMbiemer.Enabled = False
        Me.txtMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMbiemer.Location = New System.Drawing.Point(157, 90)
        Me.txtMbiemer.Name = "txtMbiemer"
        Me.txtMbiemer.Size = New System.Drawing.Size(200, 27)
        Me.txtMbiemer.TabIndex = 71
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'lblProfiliIKlientit
        '
        Me.lblProfiliIKlientit.AutoSize = True
        Me.lblProfiliIKlientit.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfiliIKlientit.ForeColor = System.Drawing.Color.Blue
        Me.lblProfiliIKlientit.Location = New System.Drawing.Point(262, 4)
        Me.lblProfiliIKlientit.Name = "lblProfiliIKlientit"
        Me.lblProfiliIKlientit.Size = New System.Drawing.Size(189, 22)
        Me.lblProfiliIKlientit.TabIndex = 69
        Me.lblProfiliIKlientit.Text = "PROFILI I KLIENTIT"
        '
        'lblDtRegjistrimit
        '
        Me.lblDtRegjistrimit.AutoSize = True
        Me.lblDtRegjistrimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtRegjistrimit.Location = New System.Drawing.Point(25, 151)
        Me.lblDtRegjistrimit.Name = "lblDtRegjistrimit"
        Me.lblDtRegjistrimit.Size = New System.Drawing.Size(124, 20)
        Me.lblDtRegjistrimit.TabIndex = 68
        Me.lblDtRegjistrimit.Text = "Dt. Regjistrimit  :"
        '
        'lblEmer
        '
        Me.lblEmer.AutoSize = True
        Me.lblEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmer.Location = New System.Drawing.Point(94, 36)
        Me.lblEmer.Name = "lblEmer"
        Me.lblEmer.Size = New System.Drawing.Size(55, 20)
        Me.lblEmer.TabIndex = 67
        Me.lblEmer.Text = "Emer :"
        '
        'lblMbiemer
        '
        Me.lblMbiemer.AutoSize = True
        Me.lblMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbiemer.Location = New System.Drawing.Point(71, 92)
        Me.lblMbiemer.Name = "lblMbiemer"
        Me.lblMbiemer.Size = New System.Drawing.Size(78, 20)
        Me.lblMbiemer.TabIndex = 66
        Me.lblMbiemer.Text = "Mbiemer :"
        '
        'btnFshijKlient
        '
        Me.btnFshijKlient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFshijKlient.Location = New System.Drawing.Point(406, 344)
        Me.btnFshijKlient.Name = "btnFshijKlient"
        Me.btnFshijKlient.Size = New System.Drawing.Size(100, 33)
        Me.btnFshijKlient.TabIndex = 86
        Me.btnFshijKlient.Text = "FSHIJ"
        Me.btnFshijKlient.UseVisualStyleBackColor = True
        '
        'btnAnullo
        '
        Me.btnAnullo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnullo.Location = New System.Drawing.Point(555, 344)
        Me.btnAnullo.Name = "btnAnullo"
        Me.btnAnullo.Size = New System.Drawing.Size(100, 33)
        Me.btnAnullo.TabIndex = 85
        Me.btnAnullo.Text = "ANULLO"
        Me.btnAnullo.UseVisualStyleBackColor = True
        '
        'btnMbyll
        '
        Me.btnMbyll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMbyll.Location = New System.Drawing.Point(555, 344)
        Me.btnMbyll.Name = "btnMbyll"
        Me.btnMbyll.Size = New System.Drawing.Size(100, 33)
        Me.btnMbyll.TabIndex = 87
        Me.btnMbyll.Text = "MBYLL"
        Me.btnMbyll.UseVisualStyleBackColor = True
        Me.btnMbyll.Visible = False
        '
        'gboxTeDhenat
        '
        Me.gboxTeDhenat.Controls.Add(Me.lblEmer)
        Me.gboxTeDhenat.Controls.Add(Me.lblMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.lblDtRegjistrimit)
        Me.gboxTeDhenat.Controls.Add(Me.txtMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.txtEmer)
        Me.gboxTeDhenat.Controls.Add(Me.dtpRegjistrim)
        Me.gboxTeDhenat.Controls.Add(Me.lblDitaMuajiViti)
        Me.gboxTeDhenat.Controls.Add(Me.lblPaguarDeriMeDt)
        Me.gboxTeDhenat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeDhenat.Location = New System.Drawing.Point(12, 63)
        Me.gboxTeDhenat.Name = "gboxTeDhenat"
        Me.gboxTeDhenat.Size = New System.Drawing.Size(376, 249)
        Me.gboxTeDhenat.TabIndex = 88
        Me.gboxTeDhenat.TabStop = False
        Me.gboxTeDhenat.Text = "TE DHENAT :"
        '
        'frmFshijProfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(689, 404)
        Me.Controls.Add(Me.gboxTeDhenat)
        Me.Controls.Add(Me.btnMbyll)
        Me.Controls.Add(Me.btnAnullo)
        Me.Controls.Add(Me.btnFshijKlient)
        Me.Controls.Add(Me.picRuaj)
        Me.Controls.Add(Me.lblkorniza)
        Me.Controls.Add(Me.lblProfiliIKlientit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmFshijProfil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profili"
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTeDhenat.ResumeLayout(False)
        Me.gboxTeDhenat.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picRuaj As System.Windows.Forms.PictureBox
    Friend WithEvents lblkorniza As System.Windows.Forms.Label
    Friend WithEvents lblDitaMuajiViti As System.Windows.Forms.Label
    Friend WithEvents lblPaguarDeriMeDt As System.Windows.Forms.Label
    Friend WithEvents dtpRegjistrim As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEmer As System.Windows.Forms.TextBox
    Friend WithEvents txtMbiemer As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblProfiliIKlientit As System.Windows.Forms.Label
    Friend WithEvents lblDtRegjistrimit As System.Windows.Forms.Label
    Friend WithEvents lblEmer As System.Windows.Forms.Label
    Friend WithEvents lblMbiemer As System.Windows.Forms.Label
    Friend WithEvents btnFshijKlient As System.Windows.Forms.Button
    Friend WithEvents btnAnullo As System.Windows.Forms.Button
    Friend WithEvents btnMbyll As System.Windows.Forms.Button
    Friend WithEvents gboxTeDhenat As System.Windows.Forms.GroupBox
End Class
