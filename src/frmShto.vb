Imports System.Threading
Imports TouchlessLib

Public Class frmShto
    Private Sub Shto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language()

        'vendosja Label KLIENT I RI ne mes

        Dim hapsireAvagjBanner As Integer = Me.Width / 2
        ' Example: form width 1028 and label width 150 give 514 - 75 = 439.
        Dim gjysmaGjatesisesEmerKlientIRI As Integer = lblKlientIRi.Width / 2
        Dim axisX As Integer
        axisX = hapsireAvagjBanner - gjysmaGjatesisesEmerKlientIRI
        Dim axisY As Integer = 9 'kjo ndryshon per me laj a me ule a me ngjit
        lblKlientIRi.Location = New Point(axisX, axisY)

        Me.BackColor = NgjyraSfondit
        gboxTeDhenat.BackColor = NgjyraSfondit
        lblPaguajPer.BackColor = NgjyraSfondit

        Try
            If nrKamera = 0 Then
                'nuk te instaluar asnje kamer
                picRuaj.Visible = True

                Using s As System.IO.Stream = System.IO.File.OpenRead(RoamingAppData & "\FolderData\Fotot\klient.jpg")
                    picRuaj.Image = New Bitmap(Image.FromStream(s))
                End Using
                'Shtimi i fotos default klient.jpg

                btnFotografo.Enabled = False
                btnFotografo.Visible = False
                lblJoKamer.Visible = True
            Else
                For Each cam As Camera In Touchless.Cameras
                    cmbKamera.Items.Add(cam)
                Next

                ' With no value stored the first camera is taken. A stored value that is not
                ' numeric throws here, and the outer Catch then shows the error and skips the rest
                ' of Load, including the connection string.
                If nrKamera > INI_File.GetString("Kamera", "nr", "0") Then
                    'nese kamera fillestarre (INI_File.GetString("Kamera", "nr", "(none)")  eshte me e vogel se numri total i kamerave 
                    cmbKamera.SelectedIndex = INI_File.GetString("Kamera", "nr", "0")
                Else
                    cmbKamera.SelectedIndex = 0

                End If

                getCamera()

            End If
            'vendosja e string  filleston ne kompjuter 

            con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " & RoamingAppData & "\FolderData\db1.mdb"
            showitems()


            ' Index 0 is "0" in both lists, so by default the paid-until date equals the
            ' registration date.
            cmbMuaj.SelectedIndex = 0
            cmbDite.SelectedIndex = 0

            'fitojme gjeresine e ekranit qe te marrim mesin
            Dim gjeresiaEkraniPleqes As Integer
            gjeresiaEkraniPleqes = Me.Width

            'oarametrat qe do te perdorim sipas llogaritjes se atyre poshte:
            'mesi i gjeresise se ekranit-gjysma e gjeresise se labels
            Dim gjysma As Integer
            'gjeresia labels
            gjysma = 150

            'do te rendit ne qender labelin lblKlientIRi
            lblKlientIRi.Left = gjeresiaEkraniPleqes / 2 - gjysma / 2
        Catch moTeHaje As Exception
            MsgBox(moTeHaje.Message, MsgBoxStyle.Exclamation, kujdes)
        End Try
    End Sub

    'Timer per nxjerren e imazhit te kamerave ne PictureBox-in picFotografo
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer fires every millisecond from start. With an empty camera list it never touches
        ' CurrentCamera.
        If cmbKamera.Text = "" Then

        Else
            ' Each frame is a new bitmap, so the one before is released.
            Dim previous As Image = picFotografo.Image
            picFotografo.Image = Touchless.CurrentCamera.GetCurrentImage
            If previous IsNot Nothing Then previous.Dispose()
        End If

    End Sub
    Private Sub btnFotografo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFotografo.Click

        Dim gjuha As String = Thread.CurrentThread.CurrentUICulture.Name

        ' Captions are compared in the UI language, so the toggle works only if Language() set the
        ' matching caption.
        If gjuha = "sq-AL" Then
            'TE DHENAT NE SHQIP

            If btnFotografo.Text = "FOTOGRAFO" Then

                ' Freezes the current frame into picRuaj. The live preview is only hidden, not
                ' stopped.
                picRuaj.Image = Touchless.CurrentCamera.GetCurrentImage
                picFotografo.Visible = False
                picFotografo.Enabled = False
                picRuaj.Visible = True
                picRuaj.Enabled = True
                btnFotografo.Text = "PROVO PERSERI"
                lblkorniza.Visible = True
                lblkorniza.Enabled = True

            Else
                picFotografo.Visible = True
                picFotografo.Enabled = True
                picRuaj.Visible = False
                picRuaj.Enabled = False
                btnFotografo.Text = "FOTOGRAFO"
                lblkorniza.Visible = False
                lblkorniza.Enabled = False
            End If

        Else
            'TE DHENAT NE ANGLISHT
            If btnFotografo.Text = "CAPTURE" Then
                picRuaj.Image = Touchless.CurrentCamera.GetCurrentImage
                picFotografo.Visible = False
                picFotografo.Enabled = False
                picRuaj.Visible = True
                picRuaj.Enabled = True
                btnFotografo.Text = "TRY AGAIN"
                lblkorniza.Visible = True
                lblkorniza.Enabled = True
            Else
                picFotografo.Visible = True
                picFotografo.Enabled = True
                picRuaj.Visible = False
                picRuaj.Enabled = False
                btnFotografo.Text = "CAPTURE"
                lblkorniza.Visible = False
                lblkorniza.Enabled = False
            End If
        End If

    End Sub
    Private Sub btnShtoKlient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShtoKlient.Click
        'kontroll me emrin dhe mbiemrin kur shton KLIENT

        If txtEmer.Text = "" OrElse txtMbiemer.Text = "" Then
            MsgBox(plotesoTeDhenat, MsgBoxStyle.Exclamation, kujdes)
        Else
            'shtimi ne databaze
            con.Open()
            Dim dt As New DataTable
            Dim ds As New DataSet
            ds.Tables.Add(dt)
            Dim da As OleDb.OleDbDataAdapter
            Dim com As OleDb.OleDbCommandBuilder
            da = New OleDb.OleDbDataAdapter("Select * from klient", con)
            da.Fill(dt)


            Dim row As DataRow
            ' Both lists are DropDownList with numerals only, so Parse always gets one of the
            ' listed values: months 0–12, days 0–10, 15, 20 or 25.
            Dim muajiMori As Integer = Integer.Parse(cmbMuaj.Text)
            Dim diteLindMuajMori As Integer = Integer.Parse(cmbDite.Text)
            ' Converting through ToShortDateString drops the time of day, so the paid-until date
            ' starts at midnight of the registration day.
            Dim oraFaketuarMoriKlientin As Date = dtpRegjistrim.Value.ToShortDateString
            ' Months are added before days, and the order matters. From 20 January with 1 month
            ' and 10 days this gives 20 February and then 2 March; adding the days first would
            ' give 30 January and then 28 February.
            oraFaketuarMoriKlientin = oraFaketuarMoriKlientin.AddMonths(muajiMori)
            oraFaketuarMoriKlientin = oraFaketuarMoriKlientin.AddDays(diteLindMuajMori)
            ' hh is a 12-hour clock with no AM/PM mark.
            Dim oraFormatMsSQL As String = DateTime.Now.ToString("hh-mm-ss_dd-MM-yy")
            row = dt.NewRow
            row("emer") = txtEmer.Text
            row("mbiemer") = txtMbiemer.Text
            row("Data_e_Regjistrimit") = dtpRegjistrim.Value.ToShortDateString
            row("Paguar_deri") = oraFaketuarMoriKlientin.ToShortDateString


            'kontrollohet nese kamera eshte fikur apo po
            If btnFotografo.Text = "FOTOGRAFO" Or btnFotografo.Text = "CAPTURE" Then

                'Marim foton default per klientet e vendosur ne projekt
                oraFormatMsSQL = "1"

            Else


                oraFormatMsSQL = txtEmer.Text & "-" & txtMbiemer.Text & "-" & oraFormatMsSQL

            End If

            row("Foto") = oraFormatMsSQL + ".jpg"
            dt.Rows.Add(row)
            ' The command builder must exist before Update so the adapter can produce the INSERT
            ' for the new row.
            com = New OleDb.OleDbCommandBuilder(da)
            da.Update(dt)

            con.Close()
            Try
                ' The file is written only after the row is saved. A failed save is ignored, and
                ' the row still names the file.
                If btnFotografo.Text = "FOTOGRAFO" Or btnFotografo.Text = "CAPTURE" Then

                Else
                    picRuaj.Image.Save((RoamingAppData & "\FolderData\Fotot\" & oraFormatMsSQL & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Jpeg)
                End If

            Catch ex As Exception

            End Try


            ' Runs after the klient row is committed and before idmax goes into the history row.
            maxID()
            con.Open()
            Dim dti As New DataTable
            Dim dss As New DataSet
            dss.Tables.Add(dti)
            Dim dai As OleDb.OleDbDataAdapter
            Dim comi As OleDb.OleDbCommandBuilder
            dai = New OleDb.OleDbDataAdapter("Select * from historia", con)
            dai.Fill(dti)

            Dim gjuha As String = Thread.CurrentThread.CurrentUICulture.Name
            Dim rowi As DataRow

            rowi = dti.NewRow
            rowi("KOHA_E_VEPRIMIT") = DateTime.Now
            If gjuha = "sq-AL" Then
                rowi("VEPRIMI") = "U SHTUA"
            Else
                rowi("VEPRIMI") = "ADDED"
            End If

            rowi("ID") = idmax
            rowi("emer") = txtEmer.Text
            rowi("mbiemer") = txtMbiemer.Text
            rowi("Data_e_Regjistrimit") = dtpRegjistrim.Value.ToShortDateString

            rowi("Paguar_deri") = oraFaketuarMoriKlientin.ToShortDateString
            dti.Rows.Add(rowi)
            comi = New OleDb.OleDbCommandBuilder(dai)
            dai.Update(dti)

            con.Close()
            showhistoria()


            txtEmer.Text = ""
            txtMbiemer.Text = ""
            cmbMuaj.SelectedIndex = 0
            cmbDite.SelectedIndex = 0


            MsgBox(klientiUShtua, MsgBoxStyle.Information, "")
            picFotografo.Visible = True
            picFotografo.Enabled = True
            picRuaj.Visible = False
            picRuaj.Enabled = False
            If gjuha = "sq-AL" Then
                btnFotografo.Text = "FOTOGRAFO"
            Else
                btnFotografo.Text = "CAPTURE"
            End If


            lblkorniza.Visible = False
            lblkorniza.Enabled = False
            'Shtimi rresht permbatjen e dhighes 
            showitems()

            ' mbajmjen e kameres neautomatike

            If nrKamera = 0 Then
                'nuk ka asnje  kamer tiu mesue ne kompjuter
                'vendoset fotoja default klient.jpg

                picRuaj.Visible = True

                Using s As System.IO.Stream = System.IO.File.OpenRead(RoamingAppData & "\FolderData\Fotot\klient.jpg")
                    picRuaj.Image = New Bitmap(Image.FromStream(s))
                End Using
                'Shtimi i fotos default klient.jpg

                btnFotografo.Enabled = False
                btnFotografo.Visible = False
                lblJoKamer.Visible = True
            End If

        End If
    End Sub
    Private Sub cmbKamera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKamera.SelectedIndexChanged

        ' ic is set before getCamera runs. The index is then saved so that the next Load restores
        ' the same camera.
        ic = cmbKamera.SelectedIndex
        getCamera()
        INI_File.WriteString("Kamera", "nr", cmbKamera.SelectedIndex)

    End Sub
End Class
