''' <summary>
''' Drives the program's menus and buttons to check three data paths: changing the logo and seeing
''' it on the home page, printing and previewing a long member list into a PDF, and exporting then
''' importing a backup zip, including zips that must be refused. Fresh runs in the constructor, and
''' xUnit makes a new instance for each test, so every test starts from that state. FileAnswer is
''' set before each click that picks a file, and the test later reads that same path back from the
''' INI, the zip or the printed output.
''' </summary>
Public Class DataTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub ChangingTheLogoKeepsTheNameAndPictureForTheHomePage()
        ' An 8x8 picture filled with red is saved as PNG at a unique temp path, so the home page's
        ' logo can later be recognised by a single pixel.
        Dim picture As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using red As New Bitmap(8, 8)
            Graphics.FromImage(red).Clear(Color.Red)
            red.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Run(Sub()
                Forms.MainWindow.NdryshoLogonToolStripMenuItem.PerformClick()
                With Forms.frmNryshoLogon
                    Assert.Equal("FITNESS CENTER", .txtLogo.Text)
                    .Button2.PerformClick()
                    .btnNdryshoEmrin.PerformClick()
                    .txtLogo.Text = "MY GYM"
                    .btnRuaj.PerformClick()
                    Assert.True(.lblURuajtMeSukses.Visible)
                End With
            End Sub)
        ' Once the name is saved, the INI holds picture number 6 and its path in the data folder's
        ' Logo folder; the new picture replaces this path below.
        Assert.Equal("6", INI_File.GetString("NrFoto", "nr", ""))
        Assert.Equal(Data & "Logo\6.JPG", INI_File.GetString("Foto", "Vendodhja", ""))
        FileAnswer = picture
        Run(Sub()
                Forms.frmNryshoLogon.btnNryshoFoton.PerformClick()
                Forms.frmNryshoLogon.btnRuaj.PerformClick()
                Forms.MainWindow.FaqjaKryesoreToolStripMenuItem.PerformClick()
                Assert.Equal("MY GYM", Forms.frmMbarimAbonimi.lblLogo.Text)
                Dim logo As Bitmap = Forms.frmMbarimAbonimi.flpanel.Controls.OfType(Of PictureBox)().Single().Image
                ' Pixel (4,4) lies inside the 8x8 red square, so red there shows that the home
                ' page loaded the chosen picture and not the earlier logo.
                Assert.Equal(Color.Red.ToArgb(), logo.GetPixel(4, 4).ToArgb())
            End Sub)
        Assert.Equal(picture, INI_File.GetString("Foto", "Vendodhja", ""))
    End Sub

    <Fact>
    Public Sub PrintAndPreviewPageTheMemberList()
        ' The 80 members get paid-until dates one day apart: enough rows to need at least two
        ' pages, and each date is unique, so it can be matched to its row in the printed text.
        For i As Integer = 1 To 80
            Exec("INSERT INTO klient (Emer, Mbiemer, Data_e_Regjistrimit, Paguar_deri, Foto) VALUES ('Name" & i & "', 'Surname', '2026-01-01 00:00:00', '" & New Date(2027, 12, 1).AddDays(i).ToString("yyyy-MM-dd HH:mm:ss") & "', '1.jpg')")
        Next
        Dim output As String = Environment.GetEnvironmentVariable("PDF_OUT")
        ' cups-pdf names a file after the job's number, which starts again when cups's state is new.
        Dim started As Date = Date.Now.AddSeconds(-1)
        Dim printed As String() = {}
        Dim pages As Integer = 0
        Run(Sub()
                Forms.MainWindow.PrintoToolStripMenuItem.PerformClick()
                Assert.Equal(80, CType(Forms.frmPrinto.dataGrid.DataSource, DataView).Count)
                AddHandler Forms.frmPrinto.PrintDocument1.PrintPage, Sub() pages += 1
                Forms.frmPrinto.btnShiko.PerformClick()
                Assert.True(pages >= 2)
                pages = 0
                Forms.frmPrinto.btnPrinto.PerformClick()
                Assert.True(pages >= 2)
            End Sub)
        Dim waited As Integer = 0
        ' The PDF can appear some time after printing returns, so the folder named by PDF_OUT is
        ' polled every 500 ms for up to 30000 ms (60 polls), looking for files written since
        ' started.
        While printed.Length = 0 AndAlso waited < 30000
            Threading.Thread.Sleep(500)
            waited += 500
            If Directory.Exists(output) Then printed = Directory.GetFiles(output).Where(Function(f) File.GetLastWriteTime(f) >= started).ToArray()
        End While
        ' Every row once, with its last column whole, on the printed pages.
        Dim pdf As String = Assert.Single(printed)
        Dim text As String = ""
        ' pdftotext is run up to 20 times, 500 ms apart, until it exits with 0 and its text holds
        ' the last row, Name80, because the file may still be being written.
        For tries As Integer = 1 To 20
            Dim pdftotext As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            text = pdftotext.StandardOutput.ReadToEnd()
            pdftotext.WaitForExit()
            If pdftotext.ExitCode = 0 AndAlso text.Contains("Name80") Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Dim lines As String() = text.Split(ChrW(10))
        For i As Integer = 1 To 80
            ' The word boundaries keep Name1 from also matching Name10 to Name19, so each name
            ' must appear on exactly one line.
            Dim name As New Text.RegularExpressions.Regex("\bName" & i & "\b")
            Dim rows As String() = lines.Where(Function(l) name.IsMatch(l)).ToArray()
            Assert.Single(rows)
            Assert.Contains(New Date(2027, 12, 1).AddDays(i).ToString(Globalization.CultureInfo.GetCultureInfo("en-US")), rows(0))
        Next
    End Sub

    <Fact>
    Public Sub ExportThenImportBringsTheDataBackAndABadZipChangesNothing()
        AddMember("Ana", "Berisha", Date.Today, 1, 0, capture:=True)
        Dim backup As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".zip")
        FileAnswer = backup
        Run(Sub() Forms.MainWindow.EksportoTeDhenatToolStripMenuItem.PerformClick())
        Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(backup)
            Assert.Contains("db1.mdb", zip.EntryFileNames)
            Assert.Contains("Fotot/klient.jpg", zip.EntryFileNames)
            Assert.Equal(4, zip.EntryFileNames.Count)
        End Using

        ' A member added after the export must be gone once the backup is imported, which leaves
        ' only the exported member.
        AddMember("Ben", "Krasniqi", Date.Today, 1, 0)
        FileAnswer = backup
        Run(Sub()
                Forms.MainWindow.ImportoTeDhenatSiToolStripMenuItem.PerformClick()
                Forms.dboxImport.btnPO.PerformClick()
            End Sub)
        Assert.Equal(import, Notices.Last())
        Run(Sub()
                With Forms.frmMbarimAbonimi
                    Assert.Same(Forms.MainWindow, .MdiParent)
                    Assert.Equal(FormWindowState.Maximized, .WindowState)
                    Assert.Single(.flpanel.Controls.OfType(Of PictureBox)())
                End With
            End Sub)
        Assert.Equal({"Ana"}, Rows("SELECT Emer FROM klient").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        ' The photo folder holds three files after the import, and the failed imports below must
        ' leave that count unchanged.
        Assert.Equal(3, Directory.GetFiles(Data & "Fotot").Length)

        Dim wrong As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".zip")
        Using zip As New Ionic.Zip.ZipFile()
            ' A zip with no db1.mdb must be refused, with the home page still visible and the one
            ' member kept.
            zip.AddEntry("notes.txt", "no database here")
            zip.Save(wrong)
        End Using
        FileAnswer = wrong
        Run(Sub()
                Forms.MainWindow.ImportoTeDhenatSiToolStripMenuItem.PerformClick()
                Forms.dboxImport.btnPO.PerformClick()
                Assert.True(Forms.frmMbarimAbonimi.Visible)
            End Sub)
        Assert.Equal(importError, Notices.Last())
        Assert.Equal(1, Rows("SELECT * FROM klient").Rows.Count)

        ' A zip whose database fails to unpack is reported, and the data stays as it was.
        Dim damaged As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".zip")
        Using zip As New Ionic.Zip.ZipFile() With {.CompressionLevel = Ionic.Zlib.CompressionLevel.None}
            zip.AddEntry("db1.mdb", New String("x"c, 1000))
            zip.Save(damaged)
        End Using
        Dim bytes As Byte() = File.ReadAllBytes(damaged)
        ' With compression off, the 1000 x characters are stored as they are, after a header of a
        ' few dozen bytes, so byte 500 falls inside the entry's data; changing it breaks the
        ' entry's checksum and unpacking fails.
        bytes(500) = AscW("y"c)
        File.WriteAllBytes(damaged, bytes)
        FileAnswer = damaged
        Notices.Clear()
        Run(Sub()
                Forms.MainWindow.ImportoTeDhenatSiToolStripMenuItem.PerformClick()
                Forms.dboxImport.btnPO.PerformClick()
            End Sub)
        Assert.StartsWith(importError, Assert.Single(Notices))
        Assert.Equal({"Ana"}, Rows("SELECT Emer FROM klient").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(3, Directory.GetFiles(Data & "Fotot").Length)

        ' An export that can't read the photo folder says so, and writes no zip.
        Directory.Delete(Data & "Fotot", True)
        ' With the photo folder gone, the export must give exactly one notice and leave no zip at
        ' the chosen path.
        Dim failed As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".zip")
        FileAnswer = failed
        Notices.Clear()
        Run(Sub() Forms.MainWindow.EksportoTeDhenatToolStripMenuItem.PerformClick())
        Assert.Single(Notices)
        Assert.False(File.Exists(failed))
    End Sub
End Class
