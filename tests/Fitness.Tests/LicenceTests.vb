Public Class LicenceTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub StartShowsTheLicenceWindowAndSkipOpensTheHomePage()
        Run(Sub()
                Forms.Start1.Close()
                Forms.Start1.Show()
                Assert.True(Forms.License.Visible)
                Assert.Equal("Please buy (or enter) a valid license code.", Forms.License.lblLicenseError.Text)
                Forms.License.btnSkip.PerformClick()
                Assert.False(Forms.License.Visible)
                Assert.True(Forms.MainWindow.Visible)
                Assert.Contains(Forms.frmMbarimAbonimi, Forms.MainWindow.MdiChildren)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLicenceFileHoldsThisComputersFingerprint()
        Dim file As String = Path.Combine(Path.GetTempPath(), "license-" & Guid.NewGuid().ToString() & ".fml")
        FileAnswer = file
        Run(Sub() Raise(Forms.License.lblLinkGjenero, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Forms.License.lblLinkGjenero.Links(0))))
        Dim code As String = IO.File.ReadAllText(file).Trim()
        Assert.Equal(CStr(system_fingerprint_id), CStr(LicenseCode("decode", code)).TrimEnd(ChrW(0)))
    End Sub

    <Fact>
    Public Sub AWrongOrEmptyCodeIsRefusedAndTheWindowStays()
        For Each code As String In {"", "0123456789abcdef0123456789abcdef"}
            Run(Sub()
                    Forms.License.Show()
                    Forms.License.txtLicCode.Text = code
                    Forms.License.btnActivate.PerformClick()
                    Assert.Equal("Invalid license code.", Forms.License.lblLicenseMessage.Text)
                    Assert.Equal(Color.Red, Forms.License.lblLicenseMessage.ForeColor)
                    Assert.True(Forms.License.Visible)
                End Sub)
        Next
        Assert.Equal("", license_data_file.GetString("data", "c", ""))
    End Sub
End Class
