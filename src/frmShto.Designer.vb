<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShto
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
        Me.components = New System.ComponentModel.Container()
        Me.btnShtoKlient = New System.Windows.Forms.Button()
        Me.btnFotografo = New System.Windows.Forms.Button()
        Me.picFotografo = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblPaguajPer = New System.Windows.Forms.Label()
        Me.lblDtRegjistrimit = New System.Windows.Forms.Label()
        Me.cmbDite = New System.Windows.Forms.ComboBox()
        Me.cmbMuaj = New System.Windows.Forms.ComboBox()
        Me.dtpRegjistrim = New System.Windows.Forms.DateTimePicker()
        Me.txtEmer = New System.Windows.Forms.TextBox()
        Me.txtMbiemer = New System.Windows.Forms.TextBox()
        Me.lblMbiemer = New System.Windows.Forms.Label()
        Me.lblKlientIRi = New System.Windows.Forms.Label()
        Me.lbldhe = New System.Windows.Forms.Label()
        Me.lblMuaj = New System.Windows.Forms.Label()
        Me.lblDite = New System.Windows.Forms.Label()
        Me.lblEmer = New System.Windows.Forms.Label()
        Me.lblkorniza = New System.Windows.Forms.Label()
        Me.picRuaj = New System.Windows.Forms.PictureBox()
        Me.cmbKamera = New System.Windows.Forms.ComboBox()
        Me.lblZgjidhKameren = New System.Windows.Forms.Label()
        Me.gboxTeDhenat = New System.Windows.Forms.GroupBox()
        Me.lblJoKamer = New System.Windows.Forms.Label()
        CType(Me.picFotografo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTeDhenat.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnShtoKlient
        '
        Me.btnShtoKlient.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnShtoKlient.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShtoKlient.Location = New System.Drawing.Point(727, 612)
        Me.btnShtoKlient.Name = "btnShtoKlient"
        Me.btnShtoKlient.Size = New System.Drawing.Size(209, 39)
        Me.btnShtoKlient.TabIndex = 8
        Me.btnShtoKlient.Text = "SHTO  KLIENT"
        Me.btnShtoKlient.UseVisualStyleBackColor = False
        '
        'btnFotografo
        '
        Me.btnFotografo.Location = New System.Drawing.Point(656, 549)
        Me.btnFotografo.Name = "btnFotografo"
        Me.btnFotografo.Size = New System.Drawing.Size(111, 32)
        Me.btnFotografo.TabIndex = 6
        Me.btnFotografo.Text = "FOTOGRAFO"
        Me.btnFotografo.UseVisualStyleBackColor = True
        '
        'picFotografo
        '
        Me.picFotografo.Location = New System.Drawing.Point(475, 63)
        Me.picFotografo.Name = "picFotografo"
        Me.picFotografo.Size = New System.Drawing.Size(450, 450)
        Me.picFotografo.TabIndex = 19
        Me.picFotografo.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'lblPaguajPer
        '
        Me.lblPaguajPer.AutoSize = True
        Me.lblPaguajPer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPaguajPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaguajPer.Location = New System.Drawing.Point(75, 318)
        Me.lblPaguajPer.Name = "lblPaguajPer"
        Me.lblPaguajPer.Size = New System.Drawing.Size(66, 20)
        Me.lblPaguajPer.TabIndex = 31
        Me.lblPaguajPer.Text = "Paguaj :"
        '
        'lblDtRegjistrimit
        '
        Me.lblDtRegjistrimit.AutoSize = True
        Me.lblDtRegjistrimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtRegjistrimit.Location = New System.Drawing.Point(13, 213)
        Me.lblDtRegjistrimit.Name = "lblDtRegjistrimit"
        Me.lblDtRegjistrimit.Size = New System.Drawing.Size(128, 20)
        Me.lblDtRegjistrimit.TabIndex = 30
        Me.lblDtRegjistrimit.Text = "Dt. Regjistrimit   :"
        '
        'cmbDite
        '
        Me.cmbDite.DisplayMember = "15 Dite"
        Me.cmbDite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDite.FormattingEnabled = True
        Me.cmbDite.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "25"})
        Me.cmbDite.Location = New System.Drawing.Point(275, 317)
        Me.cmbDite.Name = "cmbDite"
        Me.cmbDite.Size = New System.Drawing.Size(40, 26)
        Me.cmbDite.TabIndex = 5
        '
        'cmbMuaj
        '
        Me.cmbMuaj.DisplayMember = "1 Muaj"
        Me.cmbMuaj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMuaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMuaj.FormattingEnabled = True
        Me.cmbMuaj.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cmbMuaj.Location = New System.Drawing.Point(150, 317)
        Me.cmbMuaj.Name = "cmbMuaj"
        Me.cmbMuaj.Size = New System.Drawing.Size(40, 26)
        Me.cmbMuaj.TabIndex = 4
        '
        'dtpRegjistrim
        '
        Me.dtpRegjistrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRegjistrim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRegjistrim.Location = New System.Drawing.Point(150, 211)
        Me.dtpRegjistrim.Name = "dtpRegjistrim"
        Me.dtpRegjistrim.Size = New System.Drawing.Size(200, 26)
        Me.dtpRegjistrim.TabIndex = 3
        '
        'txtEmer
        '
        Me.txtEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmer.Location = New System.Drawing.Point(150, 88)
        Me.txtEmer.Name = "txtEmer"
        Me.txtEmer.Size = New System.Drawing.Size(200, 26)
        Me.txtEmer.TabIndex = 1
        '
        'txtMbiemer
        '
        Me.txtMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMbiemer.Location = New System.Drawing.Point(150, 150)
        Me.txtMbiemer.Name = "txtMbiemer"
        Me.txtMbiemer.Size = New System.Drawing.Size(200, 26)
        Me.txtMbiemer.TabIndex = 2
        '
        'lblMbiemer
        '
        Me.lblMbiemer.AutoSize = True
        Me.lblMbiemer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbiemer.Location = New System.Drawing.Point(58, 152)
        Me.lblMbiemer.Name = "lblMbiemer"
        Me.lblMbiemer.Size = New System.Drawing.Size(82, 20)
        Me.lblMbiemer.TabIndex = 23
        Me.lblMbiemer.Text = "Mbiemer  :"
        '
        'lblKlientIRi
        '
        Me.lblKlientIRi.AutoSize = True
        Me.lblKlientIRi.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKlientIRi.ForeColor = System.Drawing.Color.Blue
        Me.lblKlientIRi.Location = New System.Drawing.Point(617, 9)
        Me.lblKlientIRi.Name = "lblKlientIRi"
        Me.lblKlientIRi.Size = New System.Drawing.Size(150, 29)
        Me.lblKlientIRi.TabIndex = 32
        Me.lblKlientIRi.Text = "KLIENT I RI"
        '
        'lbldhe
        '
        Me.lbldhe.AutoSize = True
        Me.lbldhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldhe.Location = New System.Drawing.Point(253, 322)
        Me.lbldhe.Name = "lbldhe"
        Me.lbldhe.Size = New System.Drawing.Size(18, 17)
        Me.lbldhe.TabIndex = 33
        Me.lbldhe.Text = "&&"
        '
        'lblMuaj
        '
        Me.lblMuaj.AutoSize = True
        Me.lblMuaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMuaj.Location = New System.Drawing.Point(189, 322)
        Me.lblMuaj.Name = "lblMuaj"
        Me.lblMuaj.Size = New System.Drawing.Size(42, 17)
        Me.lblMuaj.TabIndex = 34
        Me.lblMuaj.Text = "Muaj"
        '
        'lblDite
        '
        Me.lblDite.AutoSize = True
        Me.lblDite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDite.Location = New System.Drawing.Point(315, 322)
        Me.lblDite.Name = "lblDite"
        Me.lblDite.Size = New System.Drawing.Size(37, 17)
        Me.lblDite.TabIndex = 35
        Me.lblDite.Text = "Dite"
        '
        'lblEmer
        '
        Me.lblEmer.AutoSize = True
        Me.lblEmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmer.Location = New System.Drawing.Point(81, 89)
        Me.lblEmer.Name = "lblEmer"
        Me.lblEmer.Size = New System.Drawing.Size(59, 20)
        Me.lblEmer.TabIndex = 36
        Me.lblEmer.Text = "Emer  :"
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
        Me.lblkorniza.TabIndex = 37
        Me.lblkorniza.Text = "Label2"
        Me.lblkorniza.Visible = False
        '
        'picRuaj
        '
        Me.picRuaj.BackColor = System.Drawing.SystemColors.Control
        Me.picRuaj.Location = New System.Drawing.Point(475, 61)
        Me.picRuaj.Name = "picRuaj"
        Me.picRuaj.Size = New System.Drawing.Size(450, 450)
        Me.picRuaj.TabIndex = 38
        Me.picRuaj.TabStop = False
        Me.picRuaj.Visible = False
        '
        'cmbKamera
        '
        Me.cmbKamera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKamera.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKamera.FormattingEnabled = True
        Me.cmbKamera.Location = New System.Drawing.Point(727, 22)
        Me.cmbKamera.Name = "cmbKamera"
        Me.cmbKamera.Size = New System.Drawing.Size(209, 26)
        Me.cmbKamera.TabIndex = 39
        '
        'lblZgjidhKameren
        '
        Me.lblZgjidhKameren.AutoSize = True
        Me.lblZgjidhKameren.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZgjidhKameren.Location = New System.Drawing.Point(814, -1)
        Me.lblZgjidhKameren.Name = "lblZgjidhKameren"
        Me.lblZgjidhKameren.Size = New System.Drawing.Size(122, 20)
        Me.lblZgjidhKameren.TabIndex = 40
        Me.lblZgjidhKameren.Text = "Zgjidh kameren:"
        '
        'gboxTeDhenat
        '
        Me.gboxTeDhenat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gboxTeDhenat.Controls.Add(Me.lblEmer)
        Me.gboxTeDhenat.Controls.Add(Me.lblMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.txtMbiemer)
        Me.gboxTeDhenat.Controls.Add(Me.txtEmer)
        Me.gboxTeDhenat.Controls.Add(Me.dtpRegjistrim)
        Me.gboxTeDhenat.Controls.Add(Me.cmbMuaj)
        Me.gboxTeDhenat.Controls.Add(Me.lblDite)
        Me.gboxTeDhenat.Controls.Add(Me.cmbDite)
        Me.gboxTeDhenat.Controls.Add(Me.lblMuaj)
        Me.gboxTeDhenat.Controls.Add(Me.lblDtRegjistrimit)
        Me.gboxTeDhenat.Controls.Add(Me.lbldhe)
        Me.gboxTeDhenat.Controls.Add(Me.lblPaguajPer)
        Me.gboxTeDhenat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeDhenat.Location = New System.Drawing.Point(39, 61)
        Me.gboxTeDhenat.Name = "gboxTeDhenat"
        Me.gboxTeDhenat.Size = New System.Drawing.Size(382, 450)
        Me.gboxTeDhenat.TabIndex = 65
        Me.gboxTeDhenat.TabStop = False
        Me.gboxTeDhenat.Text = "TE DHENAT :"
        '
        'lblJoKamer
        '
        Me.lblJoKamer.AutoSize = True
        Me.lblJoKamer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJoKamer.ForeColor = System.Drawing.Color.Red
        Me.lblJoKamer.Location = New System.Drawing.Point(613, 554)
        Me.lblJoKamer.Name = "lblJoKamer"
        Me.lblJoKamer.Size = New System.Drawing.Size(204, 20)
        Me.lblJoKamer.TabIndex = 66
        Me.lblJoKamer.Text = "Nuk keni kamer te instaluar!"
        Me.lblJoKamer.Visible = False
        '
        'frmShto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 663)
        Me.Controls.Add(Me.lblJoKamer)
        Me.Controls.Add(Me.gboxTeDhenat)
        Me.Controls.Add(Me.lblZgjidhKameren)
        Me.Controls.Add(Me.cmbKamera)
        Me.Controls.Add(Me.picRuaj)
        Me.Controls.Add(Me.lblkorniza)
        Me.Controls.Add(Me.lblKlientIRi)
        Me.Controls.Add(Me.btnFotografo)
        Me.Controls.Add(Me.picFotografo)
        Me.Controls.Add(Me.btnShtoKlient)
        Me.Name = "frmShto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picFotografo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRuaj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTeDhenat.ResumeLayout(False)
        Me.gboxTeDhenat.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnShtoKlient As System.Windows.Forms.Button
    Friend WithEvents btnFotografo As System.Windows.Forms.Button
    Friend WithEvents picFotografo As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblPaguajPer As System.Windows.Forms.Label
    Friend WithEvents lblDtRegjistrimit As System.Windows.Forms.Label
    Friend WithEvents cmbDite As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMuaj As System.Windows.Forms.ComboBox
    Friend WithEvents dtpRegjistrim As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEmer As System.Windows.Forms.TextBox
    Friend WithEvents txtMbiemer As System.Windows.Forms.TextBox
    Friend WithEvents lblMbiemer As System.Windows.Forms.Label
    Friend WithEvents lblKlientIRi As System.Windows.Forms.Label
    Friend WithEvents lbldhe As System.Windows.Forms.Label
    Friend WithEvents lblMuaj As System.Windows.Forms.Label
    Friend WithEvents lblDite As System.Windows.Forms.Label
    Friend WithEvents lblEmer As System.Windows.Forms.Label
    Friend WithEvents lblkorniza As System.Windows.Forms.Label
    Friend WithEvents picRuaj As System.Windows.Forms.PictureBox
    Friend WithEvents cmbKamera As System.Windows.Forms.ComboBox
    Friend WithEvents lblZgjidhKameren As System.Windows.Forms.Label
    Friend WithEvents gboxTeDhenat As System.Windows.Forms.GroupBox
    Friend WithEvents lblJoKamer As System.Windows.Forms.Label
End Class
