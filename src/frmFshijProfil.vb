' Shows a client's saved profile read-only before deletion. On load it applies the language and
' background colour, points the shared connection at the Access file, and calls showitems and
' selektokerko. Only then does it fill the fields from the shared values emer, mbiemer, dtp,
' paguar and foto, and load the photo. The delete button opens the confirmation owned by this
' form.
Imports System.IO
Public Class frmFshijProfil

    Private Sub frmFshijProfil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Language()
        Me.BackColor = NgjyraSfondit
        ' The connection string is set before showitems and selektokerko run.
        con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " + RoamingAppData + "\FolderData\db1.mdb"

        Call showitems()
        Call selektokerko()
        txtEmer.Text = emer
        txtMbiemer.Text = mbiemer
        dtpRegjistrim.Value = dtp
        lblDitaMuajiViti.Text = paguar
        picRuaj.Visible = True
        picRuaj.Enabled = True

        Try
            ' When foto is "1.jpg", the generic klient.jpg is loaded instead and the frame label
            ' stays hidden.
            If foto <> "1.jpg" Then
                lblkorniza.Visible = True
                lblkorniza.Enabled = True
                Using st As IO.Stream = System.IO.File.OpenRead(RoamingAppData & "\FolderData\Fotot\" & foto)
                    ' Copying into a new Bitmap keeps the image usable after End Using closes the
                    ' file stream.
                    picRuaj.Image = New Bitmap(Image.FromStream(st))
                End Using
            Else
                Using st As IO.Stream = System.IO.File.OpenRead(RoamingAppData & "\FolderData\Fotot\klient" & ".jpg")
                    picRuaj.Image = New Bitmap(Image.FromStream(st))
                End Using
            End If
            ' This line is reached only when a photo loaded; any load error skips it and shows the
            ' message.
            ngarko = 0

        Catch ex As Exception
            MsgBox(fotojaNukMundTeNgarkohet)
        End Try

        ' Disabling the picker leaves the registration date display-only.
        dtpRegjistrim.Enabled = False
    End Sub
    Private Sub btnFshij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFshijKlient.Click
        ' Owned by the profile, the confirmation opens in front of it; under a window manager Mono
        ' otherwise stacked the profile, a tool window, above it.
        dboxFshijKlient.Show(Me)
    End Sub

    Private Sub btnAnullo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnullo.Click
        Me.Close()
    End Sub

    Private Sub btnMbyll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMbyll.Click
        Me.Close()
    End Sub
End Class
