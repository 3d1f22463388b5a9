<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dboxImport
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
        Me.btnPO = New System.Windows.Forms.Button
        Me.btnAnullo = New System.Windows.Forms.Button
        Me.lblKujdes = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'btnPO
        '
        Me.btnPO.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPO.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPO.Location = New System.Drawing.Point(184, 105)
        Me.btnPO.Name = "btnPO"
        Me.btnPO.Size = New System.Drawing.Size(67, 23)
        Me.btnPO.TabIndex = 1
        Me.btnPO.Text = "PO"
        Me.btnPO.UseVisualStyleBackColor = False
        '
        'btnAnullo
        '
        Me.btnAnullo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAnullo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAnullo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnullo.Location = New System.Drawing.Point(345, 105)
        Me.btnAnullo.Name = "btnAnullo"
        Me.btnAnullo.Size = New System.Drawing.Size(67, 23)
        Me.btnAnullo.TabIndex = 0
        Me.btnAnullo.Text = "Anullo"
        Me.btnAnullo.UseVisualStyleBackColor = False
        '
        'lblKujdes
        '
        Me.lblKujdes.AutoSize = True
        Me.lblKujdes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKujdes.ForeColor = System.Drawing.Color.Red
        Me.lblKujdes.Location = New System.Drawing.Point(262, 9)
        Me.lblKujdes.Name = "lblKujdes"
        Me.lblKujdes.Size = New System.Drawing.Size(73, 24)
        Me.lblKujdes.TabIndex = 2
        Me.lblKujdes.Text = "Kujdes!"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(12, 38)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(585, 20)
        Me.lbl1.TabIndex = 3
        Me.lbl1.Text = "Te dhenat ekzistuese do te fshihen dhe do te zevendesohen me te dhenat e reja. "
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(12, 58)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(491, 20)
        Me.lbl2.TabIndex = 5
        Me.lbl2.Text = "A jeni i sigurte qe do te vazhdoni me importimin e te dhenave te reja?"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Zip Files(*.zip)|*.zip"
        '
        'dboxImport
        '
        Me.AcceptButton = Me.btnPO
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.btnAnullo
        Me.ClientSize = New System.Drawing.Size(600, 148)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lblKujdes)
        Me.Controls.Add(Me.btnAnullo)
        Me.Controls.Add(Me.btnPO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dboxImport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPO As System.Windows.Forms.Button
    Friend WithEvents btnAnullo As System.Windows.Forms.Button
    Friend WithEvents lblKujdes As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
