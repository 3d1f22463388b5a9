''' <summary>
''' Activation dialog for this program. The user can open a purchase page, or save a file holding
''' this machine's encoded fingerprint. They can then enter a code, and a code that validateLicense
''' accepts stores the encoded fingerprint and today's date in license_data_file, then moves on to
''' MainWindow. Skipping shows MainWindow, points the shared connection con at a database under
''' RoamingAppData, and opens frmMbarimAbonimi inside it. Closing this form ends the whole
''' application, so the paths that continue hide it instead.
''' </summary>
Public Class License
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close raises FormClosed, whose handler exits the application, so either button result
        ' ends the program.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb1.Enter

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gb2.Enter

    End Sub

    Private Sub license_dialog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any close, including the title-bar button, stops every form's message loop, not just
        ' this dialog.
        Application.Exit()
    End Sub

    Private Sub buyNowBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow.Click
        Dim license_code As String = LicenseCode("encode", system_fingerprint_id)
        ' EscapeDataString percent-encodes characters such as '+', '/' or '=' so the encoded code
        ' arrives intact as the query value f.
        Dim url As String = "http://www.shop.example/buy.php?f=" & Uri.EscapeDataString(license_code) & "&hl=en"
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Mono on Linux starts no program for a URL given to Process.Start; xdg-open hands it
            ' to the desktop's browser.
            Process.Start("xdg-open", url)
        Else
            ' Outside Unix the URL itself goes to Process.Start so the system's default handler
            ' opens it.
            Process.Start(url)
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLinkGjenero.LinkClicked

        Dim save_dialog As New SaveFileDialog()

        ' Set filter options and filter index.

        save_dialog.Filter = "license files (*.fml)|*.fml"
        save_dialog.FilterIndex = 2

        save_dialog.RestoreDirectory = True
        ' Only a suggested name; the StreamWriter below opens with append False, so an existing
        ' file at the chosen path is overwritten with a single line.
        save_dialog.FileName = "license.fml"

        If save_dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'Export this computer license code to a file
            Using writer As New IO.StreamWriter(save_dialog.FileName, False)

                Dim license_code As String = LicenseCode("encode", system_fingerprint_id)
                writer.WriteLine(license_code)

            End Using


        End If

    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click

        If validateLicense(txtLicCode.Text) Then
            'If it is valid, then enable the program to be used

            Dim license_code As String = LicenseCode("encode", system_fingerprint_id)
            ' Both date values encode today's date in the form year.month.day, four-digit year
            ' first.
            Dim first_use As String = LicenseCode("encode", DateTime.Now.ToString("yyyy.MM.dd"))
            Dim license_start_date As String = LicenseCode("encode", DateTime.Now.ToString("yyyy.MM.dd"))

            ' Keys c, s and o in section "data" hold the fingerprint, first-use date and start
            ' date, all passed through LicenseCode first.
            license_data_file.WriteString("data", "c", license_code)
            license_data_file.WriteString("data", "s", first_use)
            license_data_file.WriteString("data", "o", license_start_date)

            ' The expiry shown is today plus one year with the month name spelled out, computed
            ' here rather than read back from the stored data.
            lblLicenseMessage.Text = "Program activated successfully. " & vbNewLine _
                                 & "Thank you for your purchase" & vbNewLine & vbNewLine _
                                 & "License valid until: " & DateTime.Now.AddYears(1).ToString("MMMM dd, yyyy")

            lblLicenseMessage.ForeColor = Color.Green
            lblLicenseMessage.Visible = True

            ' Hide, not Close, keeps FormClosed from exiting the application.
            Me.Hide()
            MainWindow.Show()
        Else

            'If it isn't valid, then show an error message
            lblLicenseMessage.Text = "Invalid license code."
            lblLicenseMessage.ForeColor = Color.Red
            lblLicenseMessage.Visible = True


        End If

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Try
            Me.Hide()
            MainWindow.Show()

            ' The connection string is set only on this path, after MainWindow is shown and before
            ' the child form opens.
            con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " & RoamingAppData & "\FolderData\db1.mdb"

            ' Setting MdiParent requires MainWindow to be an MDI container; the child then takes
            ' the parent's current size.
            frmMbarimAbonimi.MdiParent = MainWindow
            frmMbarimAbonimi.Width = MainWindow.Width
            frmMbarimAbonimi.Height = MainWindow.Height
            frmMbarimAbonimi.Show()
        Catch
        End Try
    End Sub

    Private Sub License_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
