Public Class LicenceTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub StartShowsTheLicenceWindowAndSkipOpensTheHomePage()
        Run(Sub()
                Forms.Start1.Show()
                Assert.True(Forms.License.Visible)
                Assert.Equal(futKod, Forms.License.lblLicenseError.Text)
                Assert.Equal("Please buy (or enter) a valid license code.", futKod)
                Forms.License.btnSkip.PerformClick()
                Assert.False(Forms.License.Visible)
                Assert.True(Forms.MainWindow.Visible)
                Assert.Contains(Forms.frmMbarimAbonimi, Forms.MainWindow.MdiChildren)
            End Sub)
    End Sub
End Class
