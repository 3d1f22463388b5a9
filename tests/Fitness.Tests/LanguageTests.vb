''' <summary>
''' Checks three things. The language menu switches captions and notices between Albanian and
''' English and saves the choice in the INI. The info screen's link opens the browser and closes
''' nothing. Each menu screen opens with its title and pictures. Every test starts from Fresh,
''' because xUnit makes a new instance per test.
''' </summary>
Public Class LanguageTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub AlbanianAndBackToEnglishChangeCaptionsNoticesAndTheSavedChoice()
        ' Choosing Albanian writes sq-AL under Gjuha/shteti and changes notice strings such as
        ' plotesoTeDhenat at once, before any screen is opened.
        Run(Sub() Forms.MainWindow.ShqipToolStripMenuItem.PerformClick())
        Assert.Equal("sq-AL", INI_File.GetString("Gjuha", "shteti", ""))
        Assert.Equal("Ju lutemi plotesoni te dhenat!", plotesoTeDhenat)
        AddMember("Ana", "Berisha", Date.Today, 1, 0, capture:=True)
        ' Forms not opened yet, such as the licence window and the delete dialog, also carry the
        ' Albanian texts.
        Run(Sub()
                Assert.Equal("Shto", Forms.MainWindow.ShtoToolStripMenuItem.Text)
                Assert.Equal("Gjuha", Forms.MainWindow.GjuhaToolStripMenuItem.Text)
                Assert.Equal("KLIENT I RI", Forms.frmShto.lblKlientIRi.Text)
                Assert.Equal("Licensimi", Forms.License.Text)
                Assert.Equal("Konfirmo fshirjen!", Forms.dboxFshijKlient.Text)
            End Sub)
        Assert.Equal("Klienti u shtua me sukses!", Notices.Last())
        ' The words written into the history table follow the language too, not only the ones
        ' shown on screen.
        Assert.Equal("U SHTUA", Rows("SELECT VEPRIMI FROM historia").Rows(0)(0))
        ' With capture on, the new member's photo is stored under a name other than 1.jpg.
        Assert.NotEqual("1.jpg", Rows("SELECT Foto FROM klient").Rows(0)(0))

        Run(Sub() Forms.MainWindow.AnglishtToolStripMenuItem.PerformClick())
        Assert.Equal("en-US", INI_File.GetString("Gjuha", "shteti", ""))
        Run(Sub()
                Assert.Equal("Add", Forms.MainWindow.ShtoToolStripMenuItem.Text)
                Assert.Equal("All clients are subscribed!", Forms.frmMbarimAbonimi.Text)
            End Sub)
        Assert.Equal("Please fill in the details!", plotesoTeDhenat)
    End Sub

    <Fact>
    Public Sub TheInfoScreensLinkOpensTheVendorsSiteAndTheProgramStays()
        ' Browsed gives back the address the click asked to open, and the program and the info
        ' window must both stay visible afterwards.
        Dim url As String = Browsed(Sub()
                                        Forms.MainWindow.Info2ToolStripMenuItem.PerformClick()
                                        Raise(Forms.frmInfo.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Forms.frmInfo.LinkLabel1.Links(0)))
                                    End Sub)
        Assert.Equal("http://www.vendor.example/", url)
        Run(Sub()
                Assert.True(Forms.MainWindow.Visible)
                Assert.True(Forms.frmInfo.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub EveryScreenOfTheMenuOpensWithItsTextsAndPictures()
        Run(Sub()
                With Forms.MainWindow
                    ' Each entry pairs a menu item with a function that fetches its form after the
                    ' click, and with the expected title; the info screen's title is empty, so it
                    ' isn't checked.
                    Dim screens As New List(Of Tuple(Of ToolStripMenuItem, Func(Of Form), String)) From {
                        Tuple.Create(.FaqjaKryesoreToolStripMenuItem, New Func(Of Form)(Function() Forms.frmMbarimAbonimi), "All clients are subscribed!"),
                        Tuple.Create(.ShtoToolStripMenuItem, New Func(Of Form)(Function() Forms.frmShto), "Add"),
                        Tuple.Create(.ShikotegjitheToolStripMenuItem, New Func(Of Form)(Function() Forms.frmModifiko), "Edit"),
                        Tuple.Create(.FshijToolStripMenuItem, New Func(Of Form)(Function() Forms.frmFshij), "Delete"),
                        Tuple.Create(.HistoriaToolStripMenuItem, New Func(Of Form)(Function() Forms.frmHistoria), "History"),
                        Tuple.Create(.PrintoToolStripMenuItem, New Func(Of Form)(Function() Forms.frmPrinto), "Print all data"),
                        Tuple.Create(.NdryshoLogonToolStripMenuItem, New Func(Of Form)(Function() Forms.frmNryshoLogon), "Change Logo"),
                        Tuple.Create(.Info2ToolStripMenuItem, New Func(Of Form)(Function() Forms.frmInfo), "")}
                    For Each s In screens
                        Assert.NotNull(s.Item1.Image)
                        s.Item1.PerformClick()
                        ' The menu item's text serves as the failure message, naming the screen
                        ' that didn't open.
                        Assert.True(s.Item2.Invoke().Visible, s.Item1.Text)
                        If s.Item3 <> "" Then Assert.Equal(s.Item3, s.Item2.Invoke().Text)
                    Next
                    Assert.NotNull(.Icon)
                    Assert.Equal("Version 1.0", Forms.frmInfo.lbl2.Text)
                    Assert.NotNull(Forms.frmInfo.picSfondi.Image)
                    Assert.NotNull(Forms.frmInfo.PictureBox1.Image)
                    Assert.NotNull(.ImportoTeDhenatSiToolStripMenuItem.Image)
                    ' The import item opens its warning dialog and not a child screen, so it is
                    ' checked separately.
                    .ImportoTeDhenatSiToolStripMenuItem.PerformClick()
                End With
                Assert.True(Forms.dboxImport.Visible)
                Assert.Equal("Warning!", Forms.dboxImport.lblKujdes.Text)
                Assert.NotNull(Forms.License.PictureBox1.Image)
                Assert.NotNull(Forms.frmPrinto.PrintPreviewDialog1.Icon)
            End Sub)
    End Sub
End Class
