<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class License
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(License))
        Me.lblInterneti = New System.Windows.Forms.Label()
        Me.lblLinkGjenero = New System.Windows.Forms.LinkLabel()
        Me.Gb1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblHapat = New System.Windows.Forms.Label()
        Me.lblLicenseError = New System.Windows.Forms.Label()
        Me.btnBuyNow = New System.Windows.Forms.Button()
        Me.Gb2 = New System.Windows.Forms.GroupBox()
        Me.lblLicenseMessage = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.txtLicCode = New System.Windows.Forms.TextBox()
        Me.lblKodi = New System.Windows.Forms.Label()
        Me.btnSkip = New System.Windows.Forms.Button()
        Me.lblDiteTeMbetura = New System.Windows.Forms.Label()
        Me.Gb1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gb2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInterneti
        '
        Me.lblInterneti.AutoSize = True
        Me.lblInterneti.Location = New System.Drawing.Point(17, 268)
        Me.lblInterneti.Name = "lblInterneti"
        Me.lblInterneti.Size = New System.Drawing.Size(123, 13)
        Me.lblInterneti.TabIndex = 1
        Me.lblInterneti.Text = "Nuk keni lidhje interneti?"
        '
        'lblLinkGjenero
        '
        Me.lblLinkGjenero.AutoSize = True
        Me.lblLinkGjenero.Location = New System.Drawing.Point(17, 291)
        Me.lblLinkGjenero.Name = "lblLinkGjenero"
        Me.lblLinkGjenero.Size = New System.Drawing.Size(232, 13)
        Me.lblLinkGjenero.TabIndex = 2
        Me.lblLinkGjenero.TabStop = True
        Me.lblLinkGjenero.Text = "Gjenero nje skedar licensimi per kete kompjuter!"
        '
        'Gb1
        '
        Me.Gb1.Controls.Add(Me.PictureBox1)
        Me.Gb1.Controls.Add(Me.lblHapat)
        Me.Gb1.Controls.Add(Me.lblLicenseError)
        Me.Gb1.Controls.Add(Me.btnBuyNow)
        Me.Gb1.Controls.Add(Me.lblLinkGjenero)
        Me.Gb1.Controls.Add(Me.lblInterneti)
        Me.Gb1.Location = New System.Drawing.Point(12, 12)
        Me.Gb1.Name = "Gb1"
        Me.Gb1.Size = New System.Drawing.Size(336, 321)
        Me.Gb1.TabIndex = 3
        Me.Gb1.TabStop = False
        Me.Gb1.Text = "1. Blej licensen"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(267, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 66)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'lblHapat
        '
        Me.lblHapat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHapat.Location = New System.Drawing.Point(13, 81)
        Me.lblHapat.Name = "lblHapat"
        Me.lblHapat.Size = New System.Drawing.Size(236, 68)
        Me.lblHapat.TabIndex = 5
        Me.lblHapat.Text = "Ju lutemi ndiqni hapat e meposhtem per te blere nje kod te ri per aktivizimin e p" & _
            "rogramit."
        '
        'lblLicenseError
        '
        Me.lblLicenseError.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLicenseError.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseError.Location = New System.Drawing.Point(13, 26)
        Me.lblLicenseError.Name = "lblLicenseError"
        Me.lblLicenseError.Size = New System.Drawing.Size(236, 42)
        Me.lblLicenseError.TabIndex = 4
        Me.lblLicenseError.Text = "Licensa juaj per perdorimin e ketij programi ka mbaruar. "
        '
        'btnBuyNow
        '
        Me.btnBuyNow.Location = New System.Drawing.Point(16, 169)
        Me.btnBuyNow.Name = "btnBuyNow"
        Me.btnBuyNow.Size = New System.Drawing.Size(233, 34)
        Me.btnBuyNow.TabIndex = 3
        Me.btnBuyNow.Text = "Blej Online"
        Me.btnBuyNow.UseVisualStyleBackColor = True
        '
        'Gb2
        '
        Me.Gb2.Controls.Add(Me.lblDiteTeMbetura)
        Me.Gb2.Controls.Add(Me.btnSkip)
        Me.Gb2.Controls.Add(Me.lblLicenseMessage)
        Me.Gb2.Controls.Add(Me.PictureBox2)
        Me.Gb2.Controls.Add(Me.btnActivate)
        Me.Gb2.Controls.Add(Me.txtLicCode)
        Me.Gb2.Controls.Add(Me.lblKodi)
        Me.Gb2.Location = New System.Drawing.Point(374, 12)
        Me.Gb2.Name = "Gb2"
        Me.Gb2.Size = New System.Drawing.Size(337, 321)
        Me.Gb2.TabIndex = 4
        Me.Gb2.TabStop = False
        Me.Gb2.Text = "2. Aktivizo programin"
        '
        'lblLicenseMessage
        '
        Me.lblLicenseMessage.AutoSize = True
        Me.lblLicenseMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseMessage.Location = New System.Drawing.Point(18, 247)
        Me.lblLicenseMessage.Name = "lblLicenseMessage"
        Me.lblLicenseMessage.Size = New System.Drawing.Size(0, 17)
        Me.lblLicenseMessage.TabIndex = 8
        Me.lblLicenseMessage.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(255, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 66)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(18, 169)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(227, 34)
        Me.btnActivate.TabIndex = 2
        Me.btnActivate.Text = "Aktivizo Programin"
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'txtLicCode
        '
        Me.txtLicCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicCode.Location = New System.Drawing.Point(18, 97)
        Me.txtLicCode.Name = "txtLicCode"
        Me.txtLicCode.Size = New System.Drawing.Size(227, 29)
        Me.txtLicCode.TabIndex = 1
        '
        'lblKodi
        '
        Me.lblKodi.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblKodi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKodi.Location = New System.Drawing.Point(15, 26)
        Me.lblKodi.Name = "lblKodi"
        Me.lblKodi.Size = New System.Drawing.Size(230, 68)
        Me.lblKodi.TabIndex = 0
        Me.lblKodi.Text = "Ne kutine me poshte, ju  lutem plotesoni kodin e licenses te cilin e keni blere."
        '
        'btnSkip
        '
        Me.btnSkip.Location = New System.Drawing.Point(234, 281)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(85, 23)
        Me.btnSkip.TabIndex = 9
        Me.btnSkip.Text = "Skip for now"
        Me.btnSkip.UseVisualStyleBackColor = True
        '
        'lblDiteTeMbetura
        '
        Me.lblDiteTeMbetura.AutoSize = True
        Me.lblDiteTeMbetura.BackColor = System.Drawing.SystemColors.Control
        Me.lblDiteTeMbetura.ForeColor = System.Drawing.Color.Red
        Me.lblDiteTeMbetura.Location = New System.Drawing.Point(220, 251)
        Me.lblDiteTeMbetura.Name = "lblDiteTeMbetura"
        Me.lblDiteTeMbetura.Size = New System.Drawing.Size(0, 13)
        Me.lblDiteTeMbetura.TabIndex = 10
        '
        'License
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 347)
        Me.Controls.Add(Me.Gb2)
        Me.Controls.Add(Me.Gb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "License"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licensimi"
        Me.Gb1.ResumeLayout(False)
        Me.Gb1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gb2.ResumeLayout(False)
        Me.Gb2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInterneti As System.Windows.Forms.Label
    Friend WithEvents lblLinkGjenero As System.Windows.Forms.LinkLabel
    Friend WithEvents Gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuyNow As System.Windows.Forms.Button
    Friend WithEvents lblLicenseError As System.Windows.Forms.Label
    Friend WithEvents lblHapat As System.Windows.Forms.Label
    Friend WithEvents Gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblKodi As System.Windows.Forms.Label
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents txtLicCode As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLicenseMessage As System.Windows.Forms.Label
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents lblDiteTeMbetura As System.Windows.Forms.Label

End Class
