''' <summary>
''' OK/Cancel dialog: OK sets an OK result and calls fshijKlient. Cancel sets Cancel and closes.
''' Loading calls ModuleLanguage.Language.
''' </summary>
Public Class dboxFshijKlient

#Region "Events"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPo.Click
        Me.DialogResult = DialogResult.OK
        ' No Close call follows here; when the form is shown with ShowDialog, setting DialogResult
        ' alone ends the dialog.
        Call fshijKlient()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnullo.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub dboxFshijKlient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ModuleLanguage.Language()
    End Sub
#End Region

End Class
