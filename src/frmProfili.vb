' Shows and edits one client's profile. On load it fills the form from shared values such as emer,
' mbiemer, dtp, paguar and foto, lists the Touchless cameras and shows the stored photo. The photo
' button switches between a live preview, refreshed by Timer1, and a still captured into picRuaj.
' Its caption serves as that state, and ngarko marks a fresh capture. Saving appends the old
' values to the historia table, updates the klient row with the edited names and a shifted
' paid-until date, writes any new photo and opens the next form.
Imports System.IO
Imports TouchlessLib
Public Class frmProfili
    Private Sub frmProfili_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning to Integer rounds the division result to even. For example, a 500-wide form
        ' and a 121-wide label give 250 - 60 = 190, because 60.5 rounds to 60.
        Dim middle As Integer = Me.Width / 2
        Dim halfWidth As Integer = Me.lblProfiliIKlientit.Width / 2
        Dim leftPos As Integer = middle - halfWidth
        Dim topPos As Integer = 9
        Me.lblProfiliIKlientit.Location = New Point(leftPos, topPos)

        Me.BackColor = NgjyraSfondit
        Try
            Language()
            ' With no cameras the capture button is hidden and lblJoKamer is shown, so the camera
            ' list stays empty.
            If nrKamera = 0 Then
                Me.btnFotografo.Enabled = False
                Me.btnFotografo.Visible = False
                Me.lblJoKamer.Visible = True
            Else
                For Each cam As Camera In Touchless.Cameras
                    Me.cmbKamera.Items.Add(cam)
                Next
                ' The stored camera index is read back as text and converted implicitly; with none
                ' stored it is 0. If it is not below nrKamera, the first camera is used instead.
                If nrKamera > INI_File.GetString("Kamera", "nr", "0") Then
                    ' Moving SelectedIndex away from -1 raises cmbKamera_SelectedIndexChanged.
                    ' That handler sets ic, calls getCamera and writes the index back to the INI
                    ' file before the explicit getCamera call below.
                    cmbKamera.SelectedIndex = INI_File.GetString("Kamera", "nr", "0")
                Else
                    cmbKamera.SelectedIndex = 0
                End If
                Call getCamera()
            End If
            ' The shared connection points at db1.mdb under RoamingAppData through the Jet OLE DB
            ' provider. The save handler opens and closes it around each database step.
            con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " & _
                                   RoamingAppData & "\FolderData\db1.mdb"

            showitems()
            Me.txtEmer.Text = emer
            Me.txtMbiemer.Text = mbiemer

            'nuk marrim kohen e dt mej kompjuteri vec kohen me sakt te customerrit nga dtp(dataetregjistrimit) ne manuelmode
            Me.dtpRegjistrim.Value = CDate(dtp)

            ' paguar is shown as text and also parsed with CDate, so it must be a date string the
            ' current culture can read. Otherwise the outer Catch shows the message and the rest
            ' of the load is skipped.
            Me.lblDitaMuajiViti.Text = paguar
            Me.dtpPagesaFundit.Value = CDate(paguar)

            Me.cmbMuaj.SelectedIndex = 0
            Me.cmbDite.SelectedIndex = 0

            ' The form opens showing the saved photo rather than the live preview, which matches
            ' the retry caption set just below.
            Me.picFotografo.Visible = False
            Me.picFotografo.Enabled = False
            Me.picRuaj.Visible = True
            Me.picRuaj.Enabled = True

            Dim pike As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
            If pike = "sq-AL" Then
                ' The caption doubles as the photo state. With a retry caption, the first click in
                ' btnFotografo_Click switches to the live preview.
                Me.btnFotografo.Text = "PROVO PERSERI"
            Else
                Me.btnFotografo.Text = "TRY AGAIN"
            End If

            Try
                ' When foto is "1.jpg", the shared klient.jpg is shown instead and lblkorniza is
                ' left as the designer set it.
                If foto <> "1.jpg" Then
                    Me.lblkorniza.Visible = True
                    Me.lblkorniza.Enabled = True
                    Using fs As Stream = File.OpenRead(RoamingAppData & "\FolderData\Fotot\" & foto)
                        ' The Bitmap copy is made inside the Using block, so the shown image no
                        ' longer needs the stream and the file is not held open after it closes.
                        Me.picRuaj.Image = New Bitmap(Image.FromStream(fs))
                    End Using
                Else
                    Using fs As Stream = File.OpenRead(RoamingAppData & "\FolderData\Fotot\klient.jpg")
                        Me.picRuaj.Image = New Bitmap(Image.FromStream(fs))
                    End Using
                End If
                ' ngarko 0 marks the shown photo as loaded rather than captured, so saving writes
                ' no image file unless a capture follows.
                ngarko = 0
            Catch ex As Exception
                MsgBox(fotojaNukMundTeNgarkohet)
            End Try

            Me.dtpRegjistrim.Enabled = False

            If pike = "sq-AL" Then
                ' The two items are replaced in place, so cmbShto must already hold at least two
                ' items. The save handler compares against these exact words.
                Me.cmbShto.Items(0) = "Shto"
                Me.cmbShto.Items(1) = "Zbrit"
            Else
                Me.cmbShto.Items(0) = "Add"
                Me.cmbShto.Items(1) = "Subtract"
            End If

            cmbShto.SelectedIndex = 0

            Dim x As Integer = Me.Width
            Dim customerwidth As Integer = 248
            ' The label is centred again, this time using a fixed width of 248 instead of its
            ' measured width.
            Me.lblProfiliIKlientit.Left = (x / 2) - (customerwidth / 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, kujdes)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' No frame is grabbed until a camera is selected in cmbKamera.
        If cmbKamera.Text = "" Then Exit Sub
        ' Each frame is a new bitmap, so the one before is released.
        Dim previous As Image = Me.picFotografo.Image
        Me.picFotografo.Image = Touchless.CurrentCamera.GetCurrentImage()
        If previous IsNot Nothing Then previous.Dispose()
    End Sub

    Private Sub btnFotografo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFotografo.Click


        Dim pike As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
        If pike = "sq-AL" Then
            ' The capture caption means the live preview is showing, so a click freezes the
            ' current frame into picRuaj and sets ngarko to 1. Any other caption returns to the
            ' preview and clears ngarko.
            If Me.btnFotografo.Text = "FOTOGRAFO" Then
                Me.picRuaj.Image = Touchless.CurrentCamera.GetCurrentImage()
                Me.picFotografo.Visible = False
                Me.picFotografo.Enabled = False
                Me.picRuaj.Visible = True
                Me.picRuaj.Enabled = True
                Me.btnFotografo.Text = "PROVO PERSERI"
                Me.lblkorniza.Visible = True
                Me.lblkorniza.Enabled = True
                ngarko = 1
            Else
                Me.picFotografo.Visible = True
                Me.picFotografo.Enabled = True
                Me.picRuaj.Visible = False
                Me.picRuaj.Enabled = False
                Me.btnFotografo.Text = "FOTOGRAFO"
                Me.lblkorniza.Visible = False
                Me.lblkorniza.Enabled = False
                ngarko = 0
            End If
        Else
            ' Same toggle for cultures other than sq-AL, keyed on the English captions.
            If Me.btnFotografo.Text = "CAPTURE" Then
                Me.picRuaj.Image = Touchless.CurrentCamera.GetCurrentImage()
                Me.picFotografo.Visible = False
                Me.picFotografo.Enabled = False
                Me.picRuaj.Visible = True
                Me.picRuaj.Enabled = True
                Me.btnFotografo.Text = "TRY AGAIN"
                Me.lblkorniza.Visible = True
                Me.lblkorniza.Enabled = True
                ngarko = 1
            Else
                Me.picFotografo.Visible = True
                Me.picFotografo.Enabled = True
                Me.picRuaj.Visible = False
                Me.picRuaj.Enabled = False
                Me.btnFotografo.Text = "CAPTURE"
                Me.lblkorniza.Visible = False
                Me.lblkorniza.Enabled = False
                ngarko = 0
            End If
        End If
    End Sub

    Private Sub btnRuajNdryshimet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuajNdryshimet.Click
        If Me.txtEmer.Text = "" OrElse Me.txtMbiemer.Text = "" Then
            MsgBox(plotesoTeDhenat, MsgBoxStyle.Exclamation, kujdes)
            Exit Sub
        End If

        con.Open()

        'Veprimi 
        Dim konekti = New DataTable
        Dim datasethistoria = New DataSet
        datasethistoria.Tables.Add(konekti)

        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("Select * from historia", con)
        da.Fill(konekti)

        ' The history row records the values loaded with the form (emer, mbiemer, dtp, paguar),
        ' not the edited text boxes, so it keeps the state from before this change.
        Dim row1 As DataRow = konekti.NewRow
        With row1
            .Item("KOHA_E_VEPRIMIT") = Date.Now
            Dim pike As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
            If pike = "sq-AL" Then
                .Item("VEPRIMI") = "U MODIFIKUA"
            Else
                .Item("VEPRIMI") = "MODIFIED"
            End If
            .Item("ID") = id
            .Item("emer") = emer
            .Item("mbiemer") = mbiemer
            .Item("Data_e_Regjistrimit") = dtp
            .Item("Paguar_deri") = paguar

        End With

        konekti.Rows.Add(row1)

        ' The command builder derives the INSERT for the new row from the SELECT, which lets
        ' Update write it.
        Dim cb1 = New OleDb.OleDbCommandBuilder(da)
        da.Update(konekti)

        con.Close()

        showhistoria()
        selektokerko()

        Dim dsModifiko = New DataSet
        Dim em As String = Me.txtEmer.Text
        Dim mb As String = Me.txtMbiemer.Text
        Dim dtr As String = Me.dtpRegjistrim.Value.ToShortDateString
        Dim nr_muaj As Integer = Integer.Parse(Me.cmbMuaj.Text)
        Dim nr_dite As Integer = Integer.Parse(Me.cmbDite.Text)
        Dim dtpf As Date = Me.dtpPagesaFundit.Value
        Dim paguar_deri As String
        ' Months are applied before days. For example, 31 January of a non-leap year with 1 month
        ' and 2 days: AddMonths clamps to 28 February, then adding 2 days gives 2 March. Subtract
        ' walks back in the same order.
        If Me.cmbShto.Text = "Shto" Or Me.cmbShto.Text = "Add" Then
            dtpf = dtpf.AddMonths(nr_muaj)
            dtpf = dtpf.AddDays(nr_dite)
        Else
            dtpf = dtpf.AddMonths(-nr_muaj)
            dtpf = dtpf.AddDays(-nr_dite)
        End If

        ' CStr formats the date with the current culture, so the stored text follows the machine's
        ' settings.
        paguar_deri = CStr(dtpf)
        Try
            con.Open()
            Dim cmd = New OleDb.OleDbCommand
            cmd.Connection = con
            Dim modifiko, foto1, foto2 As String

            ' OleDb binds the ? placeholders by position, not by name. Parameters must therefore
            ' be added in placeholder order, which is why Foto is added before ID.
            modifiko = "UPDATE klient SET  Emer = ?" &
                                               " , Mbiemer = ?" &
                                               " , Data_e_Regjistrimit = ?" &
                                               " , Paguar_deri = ?" &
                                               " WHERE ID = ?"
            foto1 = "1.jpg"
            cmd.Parameters.AddWithValue("@Emer", em)
            cmd.Parameters.AddWithValue("@Mbiemer", mb)
            cmd.Parameters.AddWithValue("@Data_e_Regjistrimit", dtr)
            cmd.Parameters.AddWithValue("@Paguar_deri", paguar_deri)

            ' A retry caption with ngarko 1 means a fresh capture is showing. Only when foto is
            ' still "1.jpg" does the row get a new Foto name: the edited names joined with the
            ' current time in hh-mm-ss_dd-MM-yy form, plus .jpg.
            If Me.btnFotografo.Text = "PROVO PERSERI" Or Me.btnFotografo.Text = "TRY AGAIN" Then
                If ngarko = 1 And foto = "1.jpg" Then
                    foto2 = DateTime.Now.ToString("hh-mm-ss_dd-MM-yy")
                    foto2 = Me.txtEmer.Text & "-" & Me.txtMbiemer.Text & "-" & foto2 & ".jpg"
                    foto1 = foto2
                    modifiko = "UPDATE klient SET  Emer = ?" &
                                               " , Mbiemer = ?" &
                                               " , Data_e_Regjistrimit = ?" &
                                               " , Paguar_deri = ?" &
                                               " , Foto = ?" &
                                               " WHERE ID = ?"
                    cmd.Parameters.AddWithValue("@Foto", foto1)

                End If
            End If
            cmd.Parameters.AddWithValue("@ID", id)
            cmd.CommandText = modifiko
            cmd.ExecuteNonQuery()

            con.Close()
            If Me.btnFotografo.Text = "PROVO PERSERI" Or Me.btnFotografo.Text = "TRY AGAIN" Then
                If ngarko = 1 Then
                    ' For a new name, the image is saved under the file name just recorded.
                    ' Otherwise it overwrites the client's existing file named by foto.
                    ' Backslashes are swapped for the platform's path separator before saving.
                    If foto = "1.jpg" Then
                        foto = foto1
                        Try
                            picRuaj.Image.Save((RoamingAppData & "\FolderData\Fotot\" & foto).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                        Catch ex As Exception
                        End Try
                    Else
                        Try
                            picRuaj.Image.Save((RoamingAppData & "\FolderData\Fotot\" & foto).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
            showitems()
            selektokerko()
            MsgBox(ndryshimetURuajten, MsgBoxStyle.Information, "")
            ' The Touchless manager is disposed once the save has gone through, ending camera use
            ' for this form.
            Touchless.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' kushti 1 leads to frmMbarimAbonimi, which is closed and shown again; otherwise
        ' frmModifiko is shown. Either form is sized to match, and kushti is reset only in the
        ' branch where this form is not an MDI container.
        If kushti = 1 Then
            frmMbarimAbonimi.Close()
            If Me.IsMdiContainer Then
                frmMbarimAbonimi.MdiParent = Me
                frmMbarimAbonimi.Width = Me.Width
                frmMbarimAbonimi.Height = Me.Height
            Else
                frmMbarimAbonimi.MdiParent = MyBase.MdiParent
                frmMbarimAbonimi.Width = MyBase.MdiParent.Width
                frmMbarimAbonimi.Height = MyBase.MdiParent.Height
                Me.Close()
                kushti = 0
            End If
            frmMbarimAbonimi.Show()
        Else
            If Me.IsMdiContainer Then
                frmModifiko.MdiParent = Me
                frmModifiko.Width = Me.Width
                frmModifiko.Height = Me.Height
            Else
                frmModifiko.MdiParent = MyBase.MdiParent
                frmModifiko.Width = MyBase.MdiParent.Width
                frmModifiko.Height = MyBase.MdiParent.Height
                Me.Close()
            End If
            frmModifiko.Show()
        End If

    End Sub

    Private Sub cmbKamera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKamera.SelectedIndexChanged
        ' ic is set before getCamera runs. The new index is stored under Kamera/nr so that
        ' frmProfili_Load selects the same camera next time.
        ic = Me.cmbKamera.SelectedIndex
        getCamera()

        INI_File.WriteString("Kamera", "nr", cmbKamera.SelectedIndex)
    End Sub

End Class
