' Main MDI window of the program: each menu handler swaps the child form shown inside it, and the
' export handler zips the data folder under RoamingAppData. The screen handlers repeat one order:
' call closeChilds, make this window the form's MdiParent, size the form to this window, then show
' it. The language handlers change the UI culture, call ModuleLanguage.Language, save the choice
' to the INI file, and reopen frmMbarimAbonimi. On load, the OLE DB connection is pointed at
' db1.mdb in that same data folder, and the encoded current date is written to the license file.
Imports Fitness.Module_Base
Public Class MainWindow


    Private Sub FaqjaKryesoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaqjaKryesoreToolStripMenuItem.Click
        ' closeChilds runs before the new form is attached, so the previous screen is handled
        ' before this one is shown.
        closeChilds()
        frmMbarimAbonimi.MdiParent = Me
        frmMbarimAbonimi.Width = Me.Width
        frmMbarimAbonimi.Height = Me.Height
        frmMbarimAbonimi.Show()
    End Sub

    Private Sub MbyllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MbyllToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub ShtoKlientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShtoToolStripMenuItem.Click
        closeChilds()
        frmShto.MdiParent = Me
        frmShto.Width = Me.Width
        frmShto.Height = Me.Height
        frmShto.Show()
    End Sub

    Private Sub FshijKlientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FshijToolStripMenuItem.Click
        closeChilds()
        frmFshij.MdiParent = Me
        frmFshij.Width = Me.Width
        frmFshij.Height = Me.Height
        frmFshij.Show()
        ' Touchless.Dispose runs after the form is shown in this handler and in the Modifiko,
        ' Historia, Printo and logon handlers. It does not run for the Shto, Info or
        ' frmMbarimAbonimi screens.
        Touchless.Dispose()
    End Sub
    Private Sub ShikotegjitheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShikotegjitheToolStripMenuItem.Click
        closeChilds()
        frmModifiko.MdiParent = Me
        frmModifiko.Width = Me.Width
        frmModifiko.Height = Me.Height
        frmModifiko.Show()
        Touchless.Dispose()
    End Sub

    Private Sub HistoriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoriaToolStripMenuItem.Click
        closeChilds()
        frmHistoria.MdiParent = Me
        frmHistoria.Width = Me.Width
        frmHistoria.Height = Me.Height
        frmHistoria.Show()
        Touchless.Dispose()
    End Sub

    Private Sub EksportoTeDhenatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EksportoTeDhenatToolStripMenuItem.Click
        SaveFileDialog1.InitialDirectory = RoamingAppData
        ' hh is the 12-hour clock with no AM/PM marker, so an export at 14:05:09 gets 02-05-09 in
        ' its name, the same as one at 02:05:09 that day. MMM gives the month abbreviation of the
        ' current culture.
        SaveFileDialog1.FileName = "Data_" & DateTime.Now.ToString("hh-mm-ss_dd-MMM-yyyy") & ".zip"
        If (SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Dim path As String = SaveFileDialog1.FileName
            ' The path needs its trailing backslash, because eksportoZip appends "Fotot\" and
            ' "db1.mdb" to it directly.
            Dim dirToExport As String = RoamingAppData & "\FolderData\"
            eksportoZip(dirToExport, path)
        End If
    End Sub
    ''' <summary>
    ''' The archive keeps photos under a Fotot folder and db1.mdb at its root. Any failure before
    ''' Save, such as a missing Fotot folder or db1.mdb, is shown, and no archive is written.
    ''' </summary>
    Private Sub eksportoZip(ByVal dirToExport As String, ByVal savePath As String)
        Try
            Using zip As Ionic.Zip.ZipFile = New Ionic.Zip.ZipFile()
                Dim FileEntry As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(dirToExport & "Fotot\")
                Dim fAgent As System.IO.FileInfo
                ' GetFiles lists only the files directly inside Fotot, so any subfolders and their
                ' contents are left out of the archive.
                For Each fAgent In FileEntry.GetFiles
                    zip.AddFile(fAgent.FullName, "Fotot")
                Next
                zip.AddFile(dirToExport & "db1.mdb", "")
                zip.Save(savePath)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, kujdes)
        End Try

    End Sub
    Private Sub ImportoTeDhenatSiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportoTeDhenatSiToolStripMenuItem.Click
        closeChilds()
        ' When this window is not an MDI container, the home form is attached to this window's own
        ' MdiParent and sized to it. This window then closes, leaving the home form and the import
        ' box open.
        If Me.IsMdiContainer Then
            frmMbarimAbonimi.MdiParent = Me
            frmMbarimAbonimi.Width = Me.Width
            frmMbarimAbonimi.Height = Me.Height
        Else
            frmMbarimAbonimi.MdiParent = Me.MdiParent
            frmMbarimAbonimi.Width = Me.MdiParent.Width
            frmMbarimAbonimi.Height = Me.MdiParent.Height
            Me.Close()
        End If
        frmMbarimAbonimi.Show()
        ' dboxImport is shown only after frmMbarimAbonimi, so it opens on top of the home screen.
        dboxImport.Show()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintoToolStripMenuItem.Click
        closeChilds()
        frmPrinto.MdiParent = Me
        frmPrinto.Width = Me.Width
        frmPrinto.Height = Me.Height
        frmPrinto.Show()
        Touchless.Dispose()
    End Sub

    Private Sub NdryshoLogonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NdryshoLogonToolStripMenuItem.Click
        closeChilds()
        frmNryshoLogon.MdiParent = Me
        frmNryshoLogon.Width = Me.Width
        frmNryshoLogon.Height = Me.Height
        frmNryshoLogon.Show()
        Touchless.Dispose()
    End Sub

    Private Sub Info2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Info2ToolStripMenuItem.Click
        closeChilds()
        frmInfo.MdiParent = Me
        frmInfo.Width = Me.Width
        frmInfo.Height = Me.Height
        frmInfo.Show()
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnglishtToolStripMenuItem.Click
        ' The culture is set before ModuleLanguage.Language runs and is saved under section Gjuha,
        ' key shteti. The home form is then reopened after the children are closed.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
        ModuleLanguage.Language()
        INI_File.WriteString("Gjuha", "shteti", "en-US")
        closeChilds()
        frmMbarimAbonimi.MdiParent = Me
        frmMbarimAbonimi.Width = Me.Width
        frmMbarimAbonimi.Height = Me.Height
        frmMbarimAbonimi.Show()
    End Sub

    Private Sub AlbanianToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShqipToolStripMenuItem.Click
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("sq-AL")
        ModuleLanguage.Language()
        INI_File.WriteString("Gjuha", "shteti", "sq-AL")
        closeChilds()
        frmMbarimAbonimi.MdiParent = Me
        frmMbarimAbonimi.Width = Me.Width
        frmMbarimAbonimi.Height = Me.Height
        frmMbarimAbonimi.Show()
    End Sub

    ''' <summary>
    ''' Application.Exit closes every open form, so closing this window ends the program. Mono's
    ''' Application.Exit raises this event again, with CloseReason ApplicationExitCall, and would
    ''' recurse until the stack overflows, so that call does not call it again. Any other closing
    ''' is cancelled and left to Application.Exit: Mono, past this handler, went on to close the
    ''' MDI children that Application.Exit had disposed, and failed.
    ''' </summary>
    Private Sub MainWindow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        e.Cancel = True
        Application.Exit()
    End Sub

    Private Sub MainWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This is the same db1.mdb that the export handler adds at the archive root.
            con.ConnectionString = ("provider = microsoft.jet.oledb.4.0; data source = " & RoamingAppData & "\FolderData\db1.mdb")
            frmMbarimAbonimi.MdiParent = Me
            frmMbarimAbonimi.Width = Me.Width
            frmMbarimAbonimi.Height = Me.Height
            frmMbarimAbonimi.Show()
            ' The current date in yyyy.MM.dd form goes through LicenseCode with "encode" and is
            ' stored under section data, key o. The empty Catch hides any failure in this block,
            ' so a failure before Show leaves no child form open, and nothing is reported.
            Dim data_zotit As String = CStr(LicenseCode("encode", DateTime.Now.ToString("yyyy.MM.dd")))
            license_data_file.WriteString("data", "o", data_zotit)
        Catch
        End Try
    End Sub
End Class
