<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FaqjaKryesoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportoTeDhenatSiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EksportoTeDhenatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MbyllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KlientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShikotegjitheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShtoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.FshijToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpsioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NdryshoLogonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GjuhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnglishtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShqipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Info2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.KlientToolStripMenuItem, Me.OpsioneToolStripMenuItem, Me.GjuhaToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1128, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FaqjaKryesoreToolStripMenuItem, Me.ImportoTeDhenatSiToolStripMenuItem, Me.EksportoTeDhenatToolStripMenuItem, Me.PrintoToolStripMenuItem, Me.ToolStripSeparator1, Me.MbyllToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'FaqjaKryesoreToolStripMenuItem
        '
        Me.FaqjaKryesoreToolStripMenuItem.Image = My.Resources.Resources.home
        Me.FaqjaKryesoreToolStripMenuItem.Name = "FaqjaKryesoreToolStripMenuItem"
        Me.FaqjaKryesoreToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.FaqjaKryesoreToolStripMenuItem.Text = "Faqja Kryesore"
        '
        'ImportoTeDhenatSiToolStripMenuItem
        '
        Me.ImportoTeDhenatSiToolStripMenuItem.Image = My.Resources.Resources.import
        Me.ImportoTeDhenatSiToolStripMenuItem.Name = "ImportoTeDhenatSiToolStripMenuItem"
        Me.ImportoTeDhenatSiToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ImportoTeDhenatSiToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ImportoTeDhenatSiToolStripMenuItem.Text = "Importo Te Dhenat..."
        '
        'EksportoTeDhenatToolStripMenuItem
        '
        Me.EksportoTeDhenatToolStripMenuItem.Image = My.Resources.Resources.export
        Me.EksportoTeDhenatToolStripMenuItem.Name = "EksportoTeDhenatToolStripMenuItem"
        Me.EksportoTeDhenatToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EksportoTeDhenatToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.EksportoTeDhenatToolStripMenuItem.Text = "Eksporto Te Dhenat..."
        '
        'PrintoToolStripMenuItem
        '
        Me.PrintoToolStripMenuItem.Image = My.Resources.Resources.print
        Me.PrintoToolStripMenuItem.Name = "PrintoToolStripMenuItem"
        Me.PrintoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintoToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PrintoToolStripMenuItem.Text = "Printo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(223, 6)
        '
        'MbyllToolStripMenuItem
        '
        Me.MbyllToolStripMenuItem.Image = My.Resources.Resources.close
        Me.MbyllToolStripMenuItem.Name = "MbyllToolStripMenuItem"
        Me.MbyllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.MbyllToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.MbyllToolStripMenuItem.Text = "Mbyll"
        '
        'KlientToolStripMenuItem
        '
        Me.KlientToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShikotegjitheToolStripMenuItem, Me.ShtoToolStripMenuItem, Me.ToolStripSeparator2, Me.FshijToolStripMenuItem})
        Me.KlientToolStripMenuItem.Name = "KlientToolStripMenuItem"
        Me.KlientToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.KlientToolStripMenuItem.Text = "Klient"
        '
        'ShikotegjitheToolStripMenuItem
        '
        Me.ShikotegjitheToolStripMenuItem.Image = My.Resources.Resources.edit_user
        Me.ShikotegjitheToolStripMenuItem.Name = "ShikotegjitheToolStripMenuItem"
        Me.ShikotegjitheToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ShikotegjitheToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShikotegjitheToolStripMenuItem.Text = "Shiko te gjithe"
        '
        'ShtoToolStripMenuItem
        '
        Me.ShtoToolStripMenuItem.Image = My.Resources.Resources.add_user
        Me.ShtoToolStripMenuItem.Name = "ShtoToolStripMenuItem"
        Me.ShtoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ShtoToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShtoToolStripMenuItem.Text = "Shto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'FshijToolStripMenuItem
        '
        Me.FshijToolStripMenuItem.Image = My.Resources.Resources.delete_user
        Me.FshijToolStripMenuItem.Name = "FshijToolStripMenuItem"
        Me.FshijToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.FshijToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.FshijToolStripMenuItem.Text = "Fshij"
        '
        'OpsioneToolStripMenuItem
        '
        Me.OpsioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HistoriaToolStripMenuItem, Me.NdryshoLogonToolStripMenuItem})
        Me.OpsioneToolStripMenuItem.Name = "OpsioneToolStripMenuItem"
        Me.OpsioneToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.OpsioneToolStripMenuItem.Text = "Opsione"
        '
        'HistoriaToolStripMenuItem
        '
        Me.HistoriaToolStripMenuItem.Image = My.Resources.Resources.log
        Me.HistoriaToolStripMenuItem.Name = "HistoriaToolStripMenuItem"
        Me.HistoriaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.HistoriaToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.HistoriaToolStripMenuItem.Text = "Historia..."
        '
        'NdryshoLogonToolStripMenuItem
        '
        Me.NdryshoLogonToolStripMenuItem.Image = My.Resources.Resources.edit_logo
        Me.NdryshoLogonToolStripMenuItem.Name = "NdryshoLogonToolStripMenuItem"
        Me.NdryshoLogonToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.NdryshoLogonToolStripMenuItem.Text = "Ndrysho Logon"
        '
        'GjuhaToolStripMenuItem
        '
        Me.GjuhaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnglishtToolStripMenuItem, Me.ShqipToolStripMenuItem})
        Me.GjuhaToolStripMenuItem.Name = "GjuhaToolStripMenuItem"
        Me.GjuhaToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.GjuhaToolStripMenuItem.Text = "Gjuha"
        '
        'AnglishtToolStripMenuItem
        '
        Me.AnglishtToolStripMenuItem.Image = My.Resources.Resources.images
        Me.AnglishtToolStripMenuItem.Name = "AnglishtToolStripMenuItem"
        Me.AnglishtToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.AnglishtToolStripMenuItem.Text = "Anglisht"
        '
        'ShqipToolStripMenuItem
        '
        Me.ShqipToolStripMenuItem.Image = My.Resources.Resources._1
        Me.ShqipToolStripMenuItem.Name = "ShqipToolStripMenuItem"
        Me.ShqipToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.ShqipToolStripMenuItem.Text = "Shqip"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info2ToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'Info2ToolStripMenuItem
        '
        Me.Info2ToolStripMenuItem.Image = My.Resources.Resources.info
        Me.Info2ToolStripMenuItem.Name = "Info2ToolStripMenuItem"
        Me.Info2ToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.Info2ToolStripMenuItem.Text = "Info"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "TeDhenat.fitness"
        Me.SaveFileDialog1.Filter = "Zip Files(*.zip)|*.zip"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Zip Files(*.zip)|*.zip"
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1128, 590)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fitness Menaxher"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MbyllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KlientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShtoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FshijToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpsioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Info2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EksportoTeDhenatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShikotegjitheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportoTeDhenatSiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaqjaKryesoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NdryshoLogonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GjuhaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnglishtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShqipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
