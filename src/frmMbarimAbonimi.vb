' Builds the form's content at load time from the table that PaPaguar returns. When that table is
' empty, the form centers a text logo read from the INI file and later adds a form-sized picture
' logo and a caption. Otherwise it hides the logo label and, for each row, creates a 200-wide
' group box holding a stretched photo and three caption/value label pairs. Each group box is added
' to flpanel, which arranges the boxes. The field nrPicBox holds the row count and selects the
' empty-table branch both before and after the loop.
Imports System.IO


Public Class frmMbarimAbonimi


    Private Sub frmMbarimAbonimi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Language()
            ClsCapture.CaptureMe(Me.lblLogo)
            Dim rowNumber As Integer = 0
            Dim dt As DataTable = PaPaguar()
            ' VB array bounds are upper indexes, so each array gets Rows.Count + 1 slots; the loop
            ' fills indexes 0 to Count - 1 and the last slot stays Nothing.
            Dim gb(dt.Rows.Count) As GroupBox
            Dim lblName(dt.Rows.Count) As Label
            Dim picFoto(dt.Rows.Count) As PictureBox
            Dim lblen(dt.Rows.Count) As Label
            Dim lblms(dt.Rows.Count) As Label
            Dim l1(dt.Rows.Count) As Label
            Dim l2(dt.Rows.Count) As Label
            Dim l3(dt.Rows.Count) As Label
            ' The row count is kept in a field so the same test chooses both the centered text
            ' logo here and the picture logo after the loop.
            nrPicBox = dt.Rows.Count

            If (nrPicBox = 0) Then
                Me.lblLogo.Text = INI_File.GetString("Emri", "Logo", "(none)")
                If (Me.lblLogo.Text = "") Then
                    Me.lblLogo.Visible = False
                Else
                    Me.lblLogo.Visible = True
                End If
                ' Centers the label on the form. For example, an 800x600 form and a 200x40 label
                ' give (400 - 100, 300 - 20) = (300, 280).
                Dim x As Integer = Me.Width / 2
                Dim y As Integer = Me.Height / 2
                Dim ix As Integer = Me.lblLogo.Width / 2
                Dim iy As Integer = Me.lblLogo.Height / 2
                Dim dx As Integer = x - ix
                Dim dy As Integer = y - iy
                Me.lblLogo.Location = New Point(dx, dy)
            Else
                Me.lblLogo.Visible = False
            End If


            For Each row As DataRow In dt.Rows
                gb(rowNumber) = New GroupBox
                gb(rowNumber).Width = 200
                gb(rowNumber).Height = 210

                picFoto(rowNumber) = New PictureBox
                picFoto(rowNumber).SizeMode = PictureBoxSizeMode.StretchImage

                lblName(rowNumber) = New Label
                lblen(rowNumber) = New Label
                lblms(rowNumber) = New Label
                l1(rowNumber) = New Label
                l2(rowNumber) = New Label
                l3(rowNumber) = New Label

                Try
                    ' A missing or unreadable photo file only shows a message; the card is still
                    ' built, with an empty picture box.
                    Using FotoData = IO.File.OpenRead(RoamingAppData + "\FolderData\Fotot\" + dt.Rows(rowNumber).Item("Foto"))
                        ' Copying into a new Bitmap lets the stream close when the Using block
                        ' ends while the picture box keeps a usable image.
                        picFoto(rowNumber).Image = New Bitmap(Image.FromStream(FotoData))
                    End Using
                Catch ex As Exception
                    MsgBox(fotojaNukMundTeNgarkohet)
                End Try

                ' The captions follow the current UI culture, with Albanian text only for exactly
                ' "sq-AL" and English for every other culture.
                Dim language As String
                language = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
                If language = "sq-AL" Then
                    lblName(rowNumber).Text = "EMRI                  "
                    lblen(rowNumber).Text = "MBIEMRI            "
                    lblms(rowNumber).Text = "PAGUAR DERI   "
                Else
                    lblName(rowNumber).Text = "NAME                  "
                    lblen(rowNumber).Text = "SURNAME            "
                    lblms(rowNumber).Text = "PAID UNTIL    "
                End If
                ' Values are indexed by the loop counter rather than the row variable. This
                ' matches because the counter starts at 0 and rises by one per row.
                l1(rowNumber).Text = ":  " + dt.Rows(rowNumber).Item("Emer")
                l2(rowNumber).Text = ":  " + dt.Rows(rowNumber).Item("Mbiemer")
                l3(rowNumber).Text = ":  " + dt.Rows(rowNumber).Item("Paguar_deri")

                picFoto(rowNumber).Visible = True
                picFoto(rowNumber).Width = 200
                picFoto(rowNumber).Height = 150
                ' The picture's Name is set to the row index as text, for example "0" for the
                ' first card. The click handler testini is attached to every photo.
                picFoto(rowNumber).Name = rowNumber
                AddHandler picFoto(rowNumber).Click, AddressOf testini
                gb(rowNumber).Controls.Add(picFoto(rowNumber))

                lblName(rowNumber).Visible = True
                lblName(rowNumber).Width = 100
                lblName(rowNumber).Height = 15
                lblName(rowNumber).Left = picFoto(rowNumber).Left
                ' The labels sit below the 150-high photo in three bands starting at offsets 150,
                ' 165 and 190. The last band ends at 210, the group box height.
                lblName(rowNumber).Top = picFoto(rowNumber).Top + 150
                lblName(rowNumber).BackColor = Color.OrangeRed
                lblName(rowNumber).BringToFront()

                lblen(rowNumber).Visible = True
                lblen(rowNumber).Width = 100
                lblen(rowNumber).Height = 25
                lblen(rowNumber).Left = picFoto(rowNumber).Left
                lblen(rowNumber).Top = picFoto(rowNumber).Top + 165
                lblen(rowNumber).BackColor = Color.OrangeRed
                lblen(rowNumber).BringToFront()

                lblms(rowNumber).Visible = True
                lblms(rowNumber).Width = 100
                lblms(rowNumber).Height = 20
                lblms(rowNumber).Left = picFoto(rowNumber).Left
                lblms(rowNumber).Top = picFoto(rowNumber).Top + 190
                lblms(rowNumber).BackColor = Color.OrangeRed
                lblms(rowNumber).BringToFront()

                l1(rowNumber).Visible = True
                l1(rowNumber).Width = 100
                l1(rowNumber).Height = 15
                ' The value labels sit 100 pixels to the right, so the captions fill the left half
                ' and the values fill the right half of the 200-wide box.
                l1(rowNumber).Left = picFoto(rowNumber).Left + 100
                l1(rowNumber).Top = picFoto(rowNumber).Top + 150
                l1(rowNumber).BackColor = Color.OrangeRed
                l1(rowNumber).BringToFront()

                l2(rowNumber).Visible = True
                l2(rowNumber).Width = 100
                l2(rowNumber).Height = 25
                l2(rowNumber).Left = picFoto(rowNumber).Left + 100
                l2(rowNumber).Top = picFoto(rowNumber).Top + 165
                l2(rowNumber).BackColor = Color.OrangeRed
                l2(rowNumber).BringToFront()

                l3(rowNumber).Visible = True
                l3(rowNumber).Width = 100
                l3(rowNumber).Height = 20
                l3(rowNumber).Left = picFoto(rowNumber).Left + 100
                l3(rowNumber).Top = picFoto(rowNumber).Top + 190
                l3(rowNumber).BackColor = Color.OrangeRed
                l3(rowNumber).BringToFront()

                gb(rowNumber).Controls.Add(lblName(rowNumber))
                gb(rowNumber).Controls.Add(lblen(rowNumber))
                gb(rowNumber).Controls.Add(lblms(rowNumber))
                gb(rowNumber).Controls.Add(l1(rowNumber))
                gb(rowNumber).Controls.Add(l2(rowNumber))
                gb(rowNumber).Controls.Add(l3(rowNumber))

                flpanel.Controls.Add(gb(rowNumber))
                rowNumber = rowNumber + 1

            Next

            ' This runs only when the table had no rows, so the loop added nothing and the picture
            ' logo is the panel's only control.
            If (nrPicBox = 0) Then
                Dim picLogo As PictureBox
                picLogo = New PictureBox
                picLogo.SizeMode = PictureBoxSizeMode.StretchImage
                Try
                    ' An empty "Vendodhja" setting selects the bundled 5.JPG. Any other value is
                    ' opened as a file path.
                    If (INI_File.GetString("Foto", "Vendodhja", "(none)") = "") Then
                        Using pikt = IO.File.OpenRead(RoamingAppData & "\FolderData\Logo\5.JPG")
                            picLogo.Image = New Bitmap(Image.FromStream(pikt))
                        End Using
                    Else

                        Using FotoData = IO.File.OpenRead(INI_File.GetString("Foto", "Vendodhja", "(none)"))
                            picLogo.Image = New Bitmap(Image.FromStream(FotoData))
                        End Using
                    End If
                Catch ex As Exception
                    ' If the configured or default image fails to load, the default file is tried
                    ' again. If that also fails, the error is ignored and the logo picture stays
                    ' empty but is still added.
                    Try
                        Using pikt = IO.File.OpenRead(RoamingAppData & "\FolderData\Logo\5.JPG")
                            picLogo.Image = New Bitmap(Image.FromStream(pikt))
                        End Using
                    Catch
                    End Try

                End Try
                picLogo.Visible = True
                ' The picture is sized to the whole form, so it fills the panel area in place of
                ' the cards.
                picLogo.Width = Me.Width
                picLogo.Height = Me.Height
                Me.Text = klientetJaneTeAbonuar
                flpanel.Controls.Add(picLogo)
            End If
        Catch
        End Try
    End Sub
End Class
