<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfili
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
        Me.lblProfiliIKlientit = New System.Windows.Forms.Label
        Me.lblDtRegjistrimit = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblEmer = New System.Windows.Forms.Label
        Me.lblMbiemer = New System.Windows.Forms.Label
        Me.btnFotografo = New System.Windows.Forms.Button
        Me.btnRuajNdryshimet = New System.Windows.Forms.Button
        Me.dtpRegjistrim = New System.Windows.Forms.DateTimePicker
        Me.txtEmer = New System.Windows.Forms.TextBox
        Me.txtMbiemer = New System.Windows.Forms.TextBox
        Me.lblDite = New System.Windows.Forms.Label
        Me.lblMuaj = New System.Windows.Forms.Label
        Me.lbldhe = New System.Windows.Forms.Label
        Me.cmbDite = New System.Windows.Forms.ComboBox
        Me.cmbMuaj = New System.Windows.Forms.ComboBox
        Me.lblPaguarDeriMeDt = New System.Windows.Forms.Label
        Me.lblDitaMuajiViti = New System.Windows.Forms.Label
        Me.cmbShto = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblkorniza = New System.Windows.Forms.Label
        Me.picRuaj = New System.Windows.Forms.PictureBox
        Me.gboxPagesaERe = New System.Windows.Forms.GroupBox
        Me.lblNgaPagesaEFundit = New System.Windows.Forms.Label
        Me.dtpPagesaFundit = New System.Windows.Forms.DateTimePicker
        Me.gboxTeDhenat = New System.Windows.Forms.GroupBox
        Me.lblZgjidhKameren = New System.Windows.Forms.Label
        Me.cmbKamera = New System.Windows.Forms.ComboBox
        Me.lblJoKamer = New System.Windows.Forms.Label
        Me.picFotografo = New System.Windows.Forms.PictureBox
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxPagesaERe.SuspendLayout()
        Me.gboxTeDhenat.SuspendLayout()
        CType(Me.picFotografo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProfiliIKlientit
        '
        Me.lblProfiliIKlientit.AutoSize = True
        Me.lblProfiliIKlientit.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfiliIKlientit.ForeColor = System.Drawing.Color.Blue
        Me.lblProfiliIKlientit.Location = New System.Drawing.Point(591, 9)
        Me.lblProfiliIKlientit.Name = "lblProfiliIKlientit"
        Me.lblProfiliIKlientit.Size = New System.Drawing.Size(248, 29)
        Me.lblProfiliIKlientit.TabIndex = 47
        Me.lblProfiliIKlientit.Text = "PROFILI I KLIENTIT"
        '
        'lblDtRegjistrimit
        '
        Me.lblDtRegjistrimit.AutoSize = True
        Me.lblDtRegjistrimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtRegjistrimit.Location = New System.Drawing.Point(45, 166)
        Me.lblDtRegjistrimit.Name = "lblDtRegjistrimit"
        Me.lblDtRegjistrimit.Size = New System.Drawing.Size(124, 20)
        Me.lblDtRegjistrimit.TabIndex = 45
        Me.lblDtRegjistrimit.Text = "Dt. Regjistrimit  :"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'lblEmer
        '
        Me.lblEmer.AutoSize = True
        Me.lblEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmer.Location = New System.Drawing.Point(113, 44)
        Me.lblEmer.Name = "lblEmer"
        Me.lblEmer.Size = New System.Drawing.Size(55, 20)
        Me.lblEmer.TabIndex = 44
        Me.lblEmer.Text = "Emer :"
        '
        'lblMbiemer
        '
        Me.lblMbiemer.AutoSize = True
        Me.lblMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbiemer.Location = New System.Drawing.Point(90, 103)
        Me.lblMbiemer.Name = "lblMbiemer"
        Me.lblMbiemer.Size = New System.Drawing.Size(78, 20)
        Me.lblMbiemer.TabIndex = 43
        Me.lblMbiemer.Text = "Mbiemer :"
        '
        'btnFotografo
        '
        Me.btnFotografo.Location = New System.Drawing.Point(656, 549)
        Me.btnFotografo.Name = "btnFotografo"
        Me.btnFotografo.Size = New System.Drawing.Size(111, 32)
        Me.btnFotografo.TabIndex = 39
        Me.btnFotografo.Text = "FOTOGRAFO"
        Me.btnFotografo.UseVisualStyleBackColor = True
        '
        'btnRuajNdryshimet
        '
        Me.btnRuajNdryshimet.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnRuajNdryshimet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRuajNdryshimet.Location = New System.Drawing.Point(727, 612)
        Me.btnRuajNdryshimet.Name = "btnRuajNdryshimet"
        Me.btnRuajNdryshimet.Size = New System.Drawing.Size(209, 39)
        Me.btnRuajNdryshimet.TabIndex = 40
        Me.btnRuajNdryshimet.Text = "RUAJ  NDRYSHIMET"
        Me.btnRuajNdryshimet.UseVisualStyleBackColor = False
        '
        'dtpRegjistrim
        '
        Me.dtpRegjistrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRegjistrim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRegjistrim.Location = New System.Drawing.Point(184, 163)
        Me.dtpRegjistrim.Name = "dtpRegjistrim"
        Me.dtpRegjistrim.Size = New System.Drawing.Size(200, 26)
        Me.dtpRegjistrim.TabIndex = 50
        '
        'txtEmer
        '
        Me.txtEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmer.Location = New System.Drawing.Point(184, 43)
        Me.txtEmer.Name = "txtEmer"
        Me.txtEmer.Size = New System.Drawing.Size(200, 26)
        Me.txtEmer.TabIndex = 48
        '
        'txtMbiemer
        '
        Me.txtMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMbiemer.Location = New System.Drawing.Point(184, 102)
        Me.txtMbiemer.Name = "txtMbiemer"
        Me.txtMbiemer.Size = New System.Drawing.Size(200, 26)
        Me.txtMbiemer.TabIndex = 49
        '
        'lblDite
        '
        Me.lblDite.AutoSize = True
        Me.lblDite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDite.Location = New System.Drawing.Point(348, 107)
        Me.lblDite.Name = "lblDite"
        Me.lblDite.Size = New System.Drawing.Size(37, 17)
        Me.lblDite.TabIndex = 55
        Me.lblDite.Text = "Dite"
        '
        'lblMuaj
        '
        Me.lblMuaj.AutoSize = True
        Me.lblMuaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMuaj.Location = New System.Drawing.Point(223, 107)
        Me.lblMuaj.Name = "lblMuaj"
        Me.lblMuaj.Size = New System.Drawing.Size(42, 17)
        Me.lblMuaj.TabIndex = 54
        Me.lblMuaj.Text = "Muaj"
        '
        'lbldhe
        '
        Me.lbldhe.AutoSize = True
        Me.lbldhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldhe.Location = New System.Drawing.Point(285, 107)
        Me.lbldhe.Name = "lbldhe"
        Me.lbldhe.Size = New System.Drawing.Size(23, 17)
        Me.lbldhe.TabIndex = 53
        Me.lbldhe.Text = " &&"
        '
        'cmbDite
        '
        Me.cmbDite.DisplayMember = "15 Dite"
        Me.cmbDite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDite.FormattingEnabled = True
        Me.cmbDite.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "25"})
        Me.cmbDite.Location = New System.Drawing.Point(308, 102)
        Me.cmbDite.Name = "cmbDite"
        Me.cmbDite.Size = New System.Drawing.Size(40, 26)
        Me.cmbDite.TabIndex = 52
        '
        'cmbMuaj
        '
        Me.cmbMuaj.DisplayMember = "1 Muaj"
        Me.cmbMuaj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMuaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMuaj.FormattingEnabled = True
        Me.cmbMuaj.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbMuaj.Location = New System.Drawing.Point(184, 102)
        Me.cmbMuaj.Name = "cmbMuaj"
        Me.cmbMuaj.Size = New System.Drawing.Size(40, 26)
        Me.cmbMuaj.TabIndex = 51
        '
        'lblPaguarDeriMeDt
        '
        Me.lblPaguarDeriMeDt.AutoSize = True
        Me.lblPaguarDeriMeDt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaguarDeriMeDt.Location = New System.Drawing.Point(92, 219)
        Me.lblPaguarDeriMeDt.Name = "lblPaguarDeriMeDt"
        Me.lblPaguarDeriMeDt.Size = New System.Drawing.Size(76, 20)
        Me.lblPaguarDeriMeDt.TabIndex = 56
        Me.lblPaguarDeriMeDt.Text = "Paguar   :"
        '
        'lblDitaMuajiViti
        '
        Me.lblDitaMuajiViti.BackColor = System.Drawing.Color.Lime
        Me.lblDitaMuajiViti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDitaMuajiViti.ForeColor = System.Drawing.Color.Black
        Me.lblDitaMuajiViti.Location = New System.Drawing.Point(184, 219)
        Me.lblDitaMuajiViti.Name = "lblDitaMuajiViti"
        Me.lblDitaMuajiViti.Size = New System.Drawing.Size(200, 22)
        Me.lblDitaMuajiViti.TabIndex = 57
        Me.lblDitaMuajiViti.Text = "dita-muaji-viti"
        '
        'cmbShto
        '
        Me.cmbShto.DisplayMember = "1 Muaj"
        Me.cmbShto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShto.FormattingEnabled = True
        Me.cmbShto.Items.AddRange(New Object() {"Add", "Subtract"})
        Me.cmbShto.Location = New System.Drawing.Point(64, 102)
        Me.cmbShto.Name = "cmbShto"
        Me.cmbShto.Size = New System.Drawing.Size(84, 26)
        Me.cmbShto.TabIndex = 59
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 17)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = ":"
        '
        'lblkorniza
        '
        Me.lblkorniza.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblkorniza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkorniza.Enabled = False
        Me.lblkorniza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblkorniza.Location = New System.Drawing.Point(466, 51)
        Me.lblkorniza.Name = "lblkorniza"
        Me.lblkorniza.Size = New System.Drawing.Size(470, 470)
        Me.lblkorniza.TabIndex = 61
        Me.lblkorniza.Text = "Label2"
        Me.lblkorniza.Visible = False
        '
        'picRuaj
        '
        Me.picRuaj.Location = New System.Drawing.Point(475, 61)
        Me.picRuaj.Name = "picRuaj"
        Me.picRuaj.Size = New System.Drawing.Size(450, 450)
        Me.picRuaj.TabIndex = 62
        Me.picRuaj.TabStop = False
        Me.picRuaj.Visible = False
        '
        'gboxPagesaERe
        '
        Me.gboxPagesaERe.Controls.Add(Me.lblNgaPagesaEFundit)
        Me.gboxPagesaERe.Controls.Add(Me.dtpPagesaFundit)
        Me.gboxPagesaERe.Controls.Add(Me.lblDite)
        Me.gboxPagesaERe.Controls.Add(Me.cmbDite)
        Me.gboxPagesaERe.Controls.Add(Me.Label2)
        Me.gboxPagesaERe.Controls.Add(Me.cmbShto)
        Me.gboxPagesaERe.Controls.Add(Me.lbldhe)
        Me.gboxPagesaERe.Controls.Add(Me.cmbMuaj)
        Me.gboxPagesaERe.Controls.Add(Me.lblMuaj)
        Me.gboxPagesaERe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxPagesaERe.Location = New System.Drawing.Point(39, 333)
        Me.gboxPagesaERe.Name = "gboxPagesaERe"
        Me.gboxPagesaERe.Size = New System.Drawing.Size(400, 178)
        Me.gboxPagesaERe.TabIndex = 63
        Me.gboxPagesaERe.TabStop = False
        Me.gboxPagesaERe.Text = "PAGESA E RE :"
        '
        'lblNgaPagesaEFundit
        '
        Me.lblNgaPagesaEFundit.AutoSize = True
        Me.lblNgaPagesaEFundit.Location = New System.Drawing.Point(15, 43)
        Me.lblNgaPagesaEFundit.Name = "lblNgaPagesaEFundit"
        Me.lblNgaPagesaEFundit.Size = New System.Drawing.Size(157, 20)
        Me.lblNgaPagesaEFundit.TabIndex = 68
        Me.lblNgaPagesaEFundit.Text = "Nga Pagesa e fundit:"
        '
        'dtpPagesaFundit
        '
        Me.dtpPagesaFundit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPagesaFundit.Location = New System.Drawing.Point(184, 42)
        Me.dtpPagesaFundit.Name = "dtpPagesaFundit"
        Me.dtpPagesaFundit.Size = New System.Drawing.Size(200, 26)
        Me.dtpPagesaFundit.TabIndex = 66
        '
        'gboxTeDhenat
        '
        Me.gboxTeDhenat.Controls.Add(Me.lblDitaMuajiViti)
        Me.gboxTeDhenat.Controls.Add(Me.lblMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.lblEmer)
        Me.gboxTeDhenat.Controls.Add(Me.lblDtRegjistrimit)
        Me.gboxTeDhenat.Controls.Add(Me.txtMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.lblPaguarDeriMeDt)
        Me.gboxTeDhenat.Controls.Add(Me.txtEmer)
        Me.gboxTeDhenat.Controls.Add(Me.dtpRegjistrim)
        Me.gboxTeDhenat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeDhenat.Location = New System.Drawing.Point(39, 61)
        Me.gboxTeDhenat.Name = "gboxTeDhenat"
        Me.gboxTeDhenat.Size = New System.Drawing.Size(400, 260)
        Me.gboxTeDhenat.TabIndex = 64
        Me.gboxTeDhenat.TabStop = False
        Me.gboxTeDhenat.Text = "TE DHENAT :"
        '
        'lblZgjidhKameren
        '
        Me.lblZgjidhKameren.AutoSize = True
        Me.lblZgjidhKameren.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZgjidhKameren.Location = New System.Drawing.Point(814, -1)
        Me.lblZgjidhKameren.Name = "lblZgjidhKameren"
        Me.lblZgjidhKameren.Size = New System.Drawing.Size(122, 20)
        Me.lblZgjidhKameren.TabIndex = 66
        Me.lblZgjidhKameren.Text = "Zgjidh kameren:"
        '
        'cmbKamera
        '
        Me.cmbKamera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKamera.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKamera.FormattingEnabled = True
        Me.cmbKamera.Location = New System.Drawing.Point(727, 22)
        Me.cmbKamera.Name = "cmbKamera"
        Me.cmbKamera.Size = New System.Drawing.Size(209, 26)
        Me.cmbKamera.TabIndex = 65
        '
        'lblJoKamer
        '
        Me.lblJoKamer.AutoSize = True
        Me.lblJoKamer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJoKamer.ForeColor = System.Drawing.Color.Red
        Me.lblJoKamer.Location = New System.Drawing.Point(613, 554)
        Me.lblJoKamer.Name = "lblJoKamer"
        Me.lblJoKamer.Size = New System.Drawing.Size(204, 20)
        Me.lblJoKamer.TabIndex = 67
        Me.lblJoKamer.Text = "Nuk keni kamer te instaluar!"
        Me.lblJoKamer.Visible = False
        '
        'picFotografo
        '
        Me.picFotografo.Location = New System.Drawing.Point(475, 61)
        Me.picFotografo.Name = "picFotografo"
        Me.picFotografo.Size = New System.Drawing.Size(450, 450)
        Me.picFotografo.TabIndex = 41
        Me.picFotografo.TabStop = False
        '
        'frmProfili
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 663)
        Me.Controls.Add(Me.lblJoKamer)
        Me.Controls.Add(Me.lblZgjidhKameren)
        Me.Controls.Add(Me.cmbKamera)
        Me.Controls.Add(Me.gboxTeDhenat)
        Me.Controls.Add(Me.gboxPagesaERe)
        Me.Controls.Add(Me.picRuaj)
        Me.Controls.Add(Me.lblkorniza)
        Me.Controls.Add(Me.lblProfiliIKlientit)
        Me.Controls.Add(Me.btnFotografo)
        Me.Controls.Add(Me.picFotografo)
        Me.Controls.Add(Me.btnRuajNdryshimet)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmProfili"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profili"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxPagesaERe.ResumeLayout(False)
        Me.gboxPagesaERe.PerformLayout()
        Me.gboxTeDhenat.ResumeLayout(False)
        Me.gboxTeDhenat.PerformLayout()
        CType(Me.picFotografo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProfiliIKlientit As System.Windows.Forms.Label
    Friend WithEvents lblDtRegjistrimit As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblEmer As System.Windows.Forms.Label
    Friend WithEvents lblMbiemer As System.Windows.Forms.Label
    Friend WithEvents btnFotografo As System.Windows.Forms.Button
    Friend WithEvents btnRuajNdryshimet As System.Windows.Forms.Button
    Friend WithEvents dtpRegjistrim As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEmer As System.Windows.Forms.TextBox
    Friend WithEvents txtMbiemer As System.Windows.Forms.TextBox
    Friend WithEvents lblDite As System.Windows.Forms.Label
    Friend WithEvents lblMuaj As System.Windows.Forms.Label
    Friend WithEvents lbldhe As System.Windows.Forms.Label
    Friend WithEvents cmbDite As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMuaj As System.Windows.Forms.ComboBox
    Friend WithEvents lblPaguarDeriMeDt As System.Windows.Forms.Label
    Friend WithEvents lblDitaMuajiViti As System.Windows.Forms.Label
    Friend WithEvents cmbShto As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblkorniza As System.Windows.Forms.Label
    Friend WithEvents picRuaj As System.Windows.Forms.PictureBox
    Friend WithEvents gboxPagesaERe As System.Windows.Forms.GroupBox
    Friend WithEvents dtpPagesaFundit As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgaPagesaEFundit As System.Windows.Forms.Label
    Friend WithEvents gboxTeDhenat As System.Windows.Forms.GroupBox
    Friend WithEvents lblZgjidhKameren As System.Windows.Forms.Label
    Friend WithEvents cmbKamera As System.Windows.Forms.ComboBox
    Friend WithEvents lblJoKamer As System.Windows.Forms.Label
    Friend WithEvents picFotografo As System.Windows.Forms.PictureBox
End Class
