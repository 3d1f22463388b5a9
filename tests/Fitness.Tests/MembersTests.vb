''' <summary>
''' Drives the program's forms the way a user does, through the Ui helpers, and checks the results
''' in the SQLite file with Rows and in the message box texts gathered in Notices. Every form action
''' runs inside Run, on the single UI thread that owns the forms' default instances; database reads
''' happen between or after Run calls. Each class's constructor calls Fresh, so every test starts
''' from a newly unpacked data folder with MainWindow open and Notices empty. MemberChangesTests
''' then adds Ana and Ben, both registered on 2026-01-20 for one month, and captures a photo for
''' Ben.
''' </summary>
Public Class MembersTests
    Private ReadOnly today As Date = Date.Today

    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub AddingAMemberStoresTheRowItsPhotoAndAnAddedHistoryRow()
        ' One month and ten days from 2026-01-20 gives Feb 20. Feb 2026 has 28 days, so Feb 20 +
        ' 10 days gives the Mar 2 that is asserted below.
        AddMember("Ana", "Berisha", New Date(2026, 1, 20), 1, 10)
        AddMember("Ben", "Krasniqi", today, 0, 0, capture:=True)
        Dim members As DataTable = Rows("SELECT * FROM klient ORDER BY ID")
        Assert.Equal(2, members.Rows.Count)
        Assert.Equal(New Date(2026, 3, 2), members.Rows(0)("Paguar_deri"))
        ' Without a capture, the row's Foto is "1.jpg". With a capture, as for Ben, it is named
        ' after the member and the file is written under Fotot.
        Assert.Equal("1.jpg", members.Rows(0)("Foto"))
        Assert.StartsWith("Ben-Krasniqi-", CStr(members.Rows(1)("Foto")))
        Assert.True(File.Exists(Data & "Fotot\" & members.Rows(1)("Foto")))
        ' History rows carry the member's ID, so ID 2 is Ben's "ADDED" row.
        Dim history As DataTable = Rows("SELECT * FROM historia WHERE ID = 2")
        Assert.Equal("ADDED", history.Rows(0)("VEPRIMI"))
        Assert.Equal("Ben", history.Rows(0)("emer"))
        Assert.Equal(klientiUShtua, Notices.Last())

        ' With no camera stored yet, the add form takes the first one and loads to its end.
        File.WriteAllLines(Data & "test.ini", File.ReadAllLines(Data & "test.ini").Where(Function(l) l <> "[Kamera]" AndAlso l <> "nr=0").ToArray())
        ' Reopening the add form after the ini edit shows how it behaves with no stored camera.
        Run(Sub()
                Forms.MainWindow.ShtoToolStripMenuItem.PerformClick()
                Assert.Equal(0, Forms.frmShto.cmbKamera.SelectedIndex)
                Assert.Equal("0", Forms.frmShto.cmbMuaj.Text)
                ' Ticks the preview timer twice; the first frame must be disposed (its Width
                ' throws) once the second replaces it.
                AssertEachFrameIsReleased(Forms.frmShto.Timer1, Forms.frmShto.picFotografo)
            End Sub)
    End Sub

    <Fact>
    Public Sub AMemberWithoutANameIsNotAdded()
        AddMember("", "Berisha", today, 1, 0)
        ' Fresh cleared Notices, so the prompt asserted below must be the only message shown.
        Assert.Equal(0, Rows("SELECT * FROM klient").Rows.Count)
        Assert.Equal({plotesoTeDhenat}, Notices.ToArray())
    End Sub

    <Fact>
    Public Sub TheHomePageShowsMembersPaidUpToTodayAndOpensTheirProfile()
        ' Zero months and zero days leaves the member paid up to today itself, so the member is
        ' due.
        AddMember("Due", "Today", today, 0, 0)
        ' One day ahead makes this member paid to tomorrow, so no card appears for them.
        AddMember("Paid", "Ahead", today, 0, 1)
        ' Registered three months ago for one month, this member has been paid to two months ago;
        ' they show up alongside today's member.
        AddMember("Long", "Due", today.AddMonths(-3), 1, 0)
        Run(Sub()
                Forms.MainWindow.FaqjaKryesoreToolStripMenuItem.PerformClick()
                Dim cards = Forms.frmMbarimAbonimi.flpanel.Controls.OfType(Of GroupBox)().ToList()
                Assert.Equal(2, cards.Count)
                ' The name label sits at (100, 150) on each card, and its text carries a ":  "
                ' prefix. The card order is not fixed, so the names are sorted before comparing.
                Dim names = cards.Select(Function(c) c.Controls.OfType(Of Label)().First(Function(l) l.Left = 100 AndAlso l.Top = 150).Text).ToList()
                Assert.Equal({":  Due", ":  Long"}, names.OrderBy(Function(n) n).ToArray())
                Assert.False(Forms.frmMbarimAbonimi.lblLogo.Visible)
                ' Clicking the card's picture opens the profile of that card's member, which is
                ' compared with names(0), the unsorted first card.
                Raise(cards(0).Controls.OfType(Of PictureBox)().First(), "OnClick", EventArgs.Empty)
                Assert.True(Forms.frmProfili.Visible)
                ' Substring(3) drops the three-character ":  " prefix.
                Assert.Equal(names(0).Substring(3), Forms.frmProfili.txtEmer.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithNobodyDueTheHomePageShowsTheGymsNameAndLogo()
        AddMember("Paid", "Ahead", today, 1, 0)
        Run(Sub()
                Forms.MainWindow.FaqjaKryesoreToolStripMenuItem.PerformClick()
                With Forms.frmMbarimAbonimi
                    Assert.Empty(.flpanel.Controls.OfType(Of GroupBox)())
                    Assert.True(.lblLogo.Visible)
                    Assert.Equal("FITNESS CENTER", .lblLogo.Text)
                    Using drawn As New Bitmap(.lblLogo.Width, .lblLogo.Height)
                        .lblLogo.DrawToBitmap(drawn, New Rectangle(Point.Empty, drawn.Size))
                        ' Counts pixels that exactly match the label's ForeColor; more than 100
                        ' means the logo text was really painted, not just made visible.
                        Dim inked = From x In Enumerable.Range(0, drawn.Width) From y In Enumerable.Range(0, drawn.Height) Where drawn.GetPixel(x, y).ToArgb() = .lblLogo.ForeColor.ToArgb()
                        Assert.True(inked.Count() > 100)
                    End Using
                    Assert.Equal(klientetJaneTeAbonuar, .Text)
                    ' The only picture box left on the panel is the logo's, and it must hold an
                    ' image.
                    Assert.NotNull(.flpanel.Controls.OfType(Of PictureBox)().Single().Image)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsExactNamesAndShowAllListsEveryone()
        AddMember("Ana", "Berisha", today, 1, 0)
        ' "Ana" as a surname must also match the search.
        AddMember("Ben", "Ana", today, 1, 0)
        AddMember("Anabela", "Hoxha", today, 1, 0)
        Run(Sub()
                Forms.MainWindow.ShikotegjitheToolStripMenuItem.PerformClick()
                With Forms.frmModifiko
                    Assert.Equal(3, .DataGridView1.Rows.Count)
                    .txtKerkoF.Text = "ana"
                    .btnKerko.PerformClick()
                    ' "ana" matches "Ana" as a first name or a surname, regardless of case, but
                    ' not the longer "Anabela". Cells(1) holds the first name.
                    Assert.Equal({"Ana", "Ben"}, .DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
                    .btnAfishojiTeGjithe.PerformClick()
                    Assert.Equal(3, .DataGridView1.Rows.Count)
                    ' Row 2 is Anabela once the full list is back.
                    DoubleClickRow(.DataGridView1, 2)
                End With
                Assert.True(Forms.frmProfili.Visible)
                Assert.Equal("Anabela", Forms.frmProfili.txtEmer.Text)
            End Sub)
    End Sub
End Class

''' <summary>
''' Covers edits, renewals, deletion and history on the two members that the constructor adds.
''' </summary>
Public Class MemberChangesTests
    Private ReadOnly today As Date = Date.Today

    Public Sub New()
        Fresh()
        AddMember("Ana", "Berisha", New Date(2026, 1, 20), 1, 0)
        AddMember("Ben", "Krasniqi", New Date(2026, 1, 20), 1, 0, capture:=True)
    End Sub

    ''' <summary>
    ''' Must be called inside Run, since it clicks menus and double-clicks a row of the all-members
    ''' grid.
    ''' </summary>
    Private Sub OpenProfileOf(ByVal row As Integer)
        Forms.MainWindow.ShikotegjitheToolStripMenuItem.PerformClick()
        DoubleClickRow(Forms.frmModifiko.DataGridView1, row)
    End Sub

    <Fact>
    Public Sub EditingRenewsFromTheLastPaidDateRetakesThePhotoAndKeepsTheEarlierValuesInHistory()
        Run(Sub()
                OpenProfileOf(0)
                With Forms.frmProfili
                    .txtEmer.Text = "Anita"
                    ' Two months and five days are added to the last paid date, Feb 20, not to
                    ' today or the registration date: Apr 20 + 5 days gives Apr 25.
                    .cmbMuaj.SelectedItem = "2"
                    .cmbDite.SelectedItem = "5"
                    .btnFotografo.PerformClick()
                    .btnFotografo.PerformClick()
                    .btnRuajNdryshimet.PerformClick()
                End With
                ' Saving returns to the member list, which is then among MainWindow's MDI
                ' children.
                Assert.Contains(Forms.frmModifiko, Forms.MainWindow.MdiChildren)
            End Sub)
        Dim member As DataRow = Rows("SELECT * FROM klient WHERE ID = 1").Rows(0)
        Assert.Equal("Anita", member("Emer"))
        Assert.Equal(New Date(2026, 4, 25), member("Paguar_deri"))
        Assert.Equal(New Date(2026, 1, 20), member("Data_e_Regjistrimit"))
        ' The new photo file is named after the edited name.
        Assert.StartsWith("Anita-Berisha-", CStr(member("Foto")))
        Assert.True(File.Exists(Data & "Fotot\" & member("Foto")))
        Dim history As DataRow = Rows("SELECT * FROM historia WHERE VEPRIMI = 'MODIFIED'").Rows(0)
        Assert.Equal("Ana", history("emer"))
        ' The MODIFIED history row keeps the values from before the edit: the name Ana and paid to
        ' Feb 20.
        Assert.Equal(New Date(2026, 2, 20), history("Paguar_deri"))
        Assert.Equal(ndryshimetURuajten, Notices.Last())

        Run(Sub()
                OpenProfileOf(1)
                ' With index 1 of cmbShto, the chosen days are taken off rather than added: Feb 20
                ' minus 10 days gives Feb 10.
                Forms.frmProfili.cmbShto.SelectedIndex = 1
                Forms.frmProfili.cmbDite.SelectedItem = "10"
                Forms.frmProfili.btnRuajNdryshimet.PerformClick()
            End Sub)
        Assert.Equal(New Date(2026, 2, 10), Rows("SELECT * FROM klient WHERE ID = 2").Rows(0)("Paguar_deri"))

        ' A stored camera number as high as the count of cameras gives the first camera.
        INI_File.WriteString("Kamera", "nr", "1")
        Run(Sub()
                OpenProfileOf(0)
                ' The edited name was saved and reloads into the profile.
                Assert.Equal("Anita", Forms.frmProfili.txtEmer.Text)
                Assert.Equal(0, Forms.frmProfili.cmbKamera.SelectedIndex)
                AssertEachFrameIsReleased(Forms.frmProfili.Timer1, Forms.frmProfili.picFotografo)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAfterASearchRemovesTheChosenMemberAndPhotoAndWritesHistory()
        ' The photo path is read before the delete, because the row is gone afterwards.
        Dim photo As String = Data & "Fotot\" & Rows("SELECT Foto FROM klient WHERE ID = 2").Rows(0)(0)
        Run(Sub()
                Forms.MainWindow.FshijToolStripMenuItem.PerformClick()
                Forms.frmFshij.txtKerkoF.Text = "Krasniqi"
                Forms.frmFshij.btnKerko.PerformClick()
                DoubleClickRow(Forms.frmFshij.DataGridView1, 0)
                ' A profile opened from the delete search shows the delete button.
                Assert.True(Forms.frmFshijProfil.btnFshijKlient.Visible)
                Forms.frmFshijProfil.btnFshijKlient.PerformClick()
                ' Owned by the profile, the confirmation is kept in front of it.
                Assert.Same(Forms.frmFshijProfil, Forms.dboxFshijKlient.Owner)
                Forms.dboxFshijKlient.btnPo.PerformClick()
            End Sub)
        Assert.Equal({"Ana"}, Rows("SELECT Emer FROM klient").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Assert.False(File.Exists(photo))
        ' Deleting Ben removes only his photo; Ana's default "1.jpg" stays.
        Assert.True(File.Exists(Data & "Fotot\1.jpg"))
        Dim history As DataRow = Rows("SELECT * FROM historia WHERE VEPRIMI = 'DELETED'").Rows(0)
        ' The SQLite integer is read back as Long, hence 2L.
        Assert.Equal(2L, history("ID"))
        Assert.Equal("Ben", history("emer"))
        Assert.Equal(klientiUFshi, Notices.Last())
    End Sub

    <Fact>
    Public Sub HistoryShowsNewestFirstOpensMembersReadOnlyAndIsCleared()
        Run(Sub()
                Forms.MainWindow.FshijToolStripMenuItem.PerformClick()
                ' In ID order, row 1 is Ben.
                DoubleClickRow(Forms.frmFshij.DataGridView1, 1)
                Forms.frmFshijProfil.btnFshijKlient.PerformClick()
                Forms.dboxFshijKlient.btnPo.PerformClick()
                Forms.MainWindow.HistoriaToolStripMenuItem.PerformClick()
                With Forms.frmHistoria.DataGridView1
                    ' The history grid lists the newest row first.
                    Assert.Equal({"DELETED", "ADDED", "ADDED"}, .Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
                    DoubleClickRow(Forms.frmHistoria.DataGridView1, 0)
                    ' A history row of a deleted member opens no profile and only shows this
                    ' message.
                    Assert.Equal("Klienti eshte fshire nga te dhenat!", Notices.Last())
                    ' Row 2 is the oldest entry, Ana's ADDED row. Her profile opens read-only,
                    ' with the delete button hidden and only Close shown.
                    DoubleClickRow(Forms.frmHistoria.DataGridView1, 2)
                End With
                Assert.True(Forms.frmFshijProfil.Visible)
                Assert.Equal("Ana", Forms.frmFshijProfil.txtEmer.Text)
                Assert.False(Forms.frmFshijProfil.btnFshijKlient.Visible)
                Assert.True(Forms.frmFshijProfil.btnMbyll.Visible)
                Forms.frmFshijProfil.btnMbyll.PerformClick()
                Forms.frmHistoria.btnFshijHistorine.PerformClick()
                Forms.dboxFshijHistorine.btnPo.PerformClick()
                Assert.Equal(0, Forms.frmHistoria.DataGridView1.Rows.Count)
            End Sub)
        ' Clearing the history also empties the table in the file, not just the grid.
        Assert.Equal(0, Rows("SELECT * FROM historia").Rows.Count)
    End Sub
End Class
