<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dboxFshijHistorine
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
        Me.btnPo = New System.Windows.Forms.Button()
        Me.btnAnullo = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnPo
        '
        Me.btnPo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPo.Location = New System.Drawing.Point(56, 68)
        Me.btnPo.Name = "btnPo"
        Me.btnPo.Size = New System.Drawing.Size(67, 23)
        Me.btnPo.TabIndex = 1
        Me.btnPo.Text = "PO"
        Me.btnPo.UseVisualStyleBackColor = False
        '
        'btnAnullo
        '
        Me.btnAnullo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAnullo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAnullo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnullo.Location = New System.Drawing.Point(192, 68)
        Me.btnAnullo.Name = "btnAnullo"
        Me.btnAnullo.Size = New System.Drawing.Size(67, 23)
        Me.btnAnullo.TabIndex = 0
        Me.btnAnullo.Text = "Anullo"
        Me.btnAnullo.UseVisualStyleBackColor = False
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(12, 19)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(283, 20)
        Me.lbl1.TabIndex = 2
        Me.lbl1.Text = "A jeni i sigurte qe do ta fshini historine?"
        '
        'dboxFshijHistorine
        '
        Me.AcceptButton = Me.btnPo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.btnAnullo
        Me.ClientSize = New System.Drawing.Size(305, 103)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.btnAnullo)
        Me.Controls.Add(Me.btnPo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dboxFshijHistorine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Konfirmo fshirjen!"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPo As System.Windows.Forms.Button
    Friend WithEvents btnAnullo As System.Windows.Forms.Button
    Friend WithEvents lbl1 As System.Windows.Forms.Label

End Class
