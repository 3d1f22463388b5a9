''' <summary>
''' OK/Cancel dialog: OK sets an OK result, calls fshijhistorine and then showhistoria in that
''' order, and closes. Cancel closes with a Cancel result. Loading calls ModuleLanguage.Language.
''' </summary>
Public Class dboxFshijHistorine
#Region "Events"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPo.Click
        Me.DialogResult = DialogResult.OK
        Call fshijhistorine()
        Call showhistoria()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnullo.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dboxFshijHistorine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModuleLanguage.Language()
    End Sub
#End Region
End Class
