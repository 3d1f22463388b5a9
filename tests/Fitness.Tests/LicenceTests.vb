''' <summary>
''' Checks the licence flow. A fresh start shows the licence window, and Skip opens the main window.
''' Buy Now opens the shop with this computer's code, the generated licence file decodes to the
''' fingerprint, and wrong codes are refused. Menu &gt; Close ends a separately started program,
''' which runs in its own process on a virtual display and is driven by mouse and key events.
''' </summary>
Public Class LicenceTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub StartShowsTheLicenceWindowAndSkipOpensTheHomePage()
        Dim windows As New List(Of IntPtr)
        Run(Sub()
                ' Start1 is closed and shown again so that its Load runs under the test, and the
                ' HandleCreated handler records every handle it gets, including any window made
                ' anew.
                Forms.Start1.Close()
                Dim start As Start1 = Forms.Start1
                AddHandler start.HandleCreated, Sub() windows.Add(start.Handle)
                start.Show()
                ' A fresh state holds no valid licence, so Load shows the licence window with its
                ' message.
                Assert.True(Forms.License.Visible)
                Assert.Equal("Please buy (or enter) a valid license code.", Forms.License.lblLicenseError.Text)
                Forms.License.btnSkip.PerformClick()
                Assert.False(Forms.License.Visible)
                Assert.True(Forms.MainWindow.Visible)
                Assert.Contains(Forms.frmMbarimAbonimi, Forms.MainWindow.MdiChildren)
            End Sub)
        ' Start1's own windows are not on the display (xwininfo tells X's map state).
        Assert.NotEmpty(windows)
        For Each window As IntPtr In windows
            Dim xwininfo As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xwininfo", "-id " & window.ToString()) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Assert.DoesNotContain("IsViewable", xwininfo.StandardOutput.ReadToEnd())
        Next
    End Sub

    <Fact>
    Public Sub BuyOnlineOpensTheShopWithThisComputersCodeAndTheWindowStays()
        Dim url As String = Browsed(Sub()
                                        Forms.License.Show()
                                        Forms.License.btnBuyNow.PerformClick()
                                    End Sub)
        ' The shop address carries the fingerprint encoded by LicenseCode and escaped for a query,
        ' with hl=en for the English interface.
        Assert.Equal("http://www.shop.example/buy.php?f=" & Uri.EscapeDataString(LicenseCode("encode", system_fingerprint_id)) & "&hl=en", url)
        Run(Sub() Assert.True(Forms.License.Visible))
    End Sub

    <Fact>
    Public Sub MenuCloseEndsTheProgramAtOnce()
        ' The program runs in its own process and display, since Application.Exit ends every form
        ' and message loop: Skip for now, then Ctrl+Q (Menu > Close), as a user does.
        Dim output As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        ' The script starts the program in the background, clicks Skip once that window is
        ' visible, focuses the main window and presses Ctrl+Q, then waits for the program to end;
        ' --sync makes each search wait for its window.
        Dim user As String = "mono Fitness.exe > " & output & " 2>&1 & p=$!; " &
            "xdotool mousemove --window $(xdotool search --sync --onlyvisible --name '^Skip for now$' | head -1) 5 5 click 1; " &
            "xdotool windowfocus --sync $(xdotool search --sync --onlyvisible --name '^Fitness Menaxher' | head -1) key ctrl+q; " &
            "wait $p"
        ' timeout ends the run after 60 seconds with a non-zero code, so an exit code of 0 means
        ' the program closed by itself; xvfb-run -a picks a free display.
        Dim info As New Diagnostics.ProcessStartInfo("timeout", "60 xvfb-run -a bash -c """ & user & """") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        ' A new HOME gives the program empty per-user folders, so it starts as it would on a first
        ' run.
        info.EnvironmentVariables("HOME") = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Using program As Diagnostics.Process = Diagnostics.Process.Start(info)
            program.WaitForExit()
            Assert.Equal(0, program.ExitCode)
        End Using
        ' Mono prints this line at random when it starts, as it reads Xlib's pointer answer as a bool.
        Assert.Equal("", File.ReadAllText(output).Replace("Could not set X locale modifiers" & vbLf, ""))
    End Sub

    <Fact>
    Public Sub TheLicenceFileHoldsThisComputersFingerprint()
        Dim file As String = Path.Combine(Path.GetTempPath(), "license-" & Guid.NewGuid().ToString() & ".fml")
        FileAnswer = file
        Run(Sub() Raise(Forms.License.lblLinkGjenero, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Forms.License.lblLinkGjenero.Links(0))))
        Dim code As String = IO.File.ReadAllText(file).Trim()
        ' Decoding the file's code must give back the fingerprint; the decoded text may end in NUL
        ' characters, which are trimmed.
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
        ' Neither refused code may be saved under data/c in the licence data file.
        Assert.Equal("", license_data_file.GetString("data", "c", ""))
    End Sub
End Class
