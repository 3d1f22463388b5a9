Imports System.IO
Public Class frmNryshoLogon

    ''' <summary>
    ''' Centres the group box on the form and fills the name box from the INI entry "Emri"/"Logo".
    ''' It then shows 1.JPG in pb and picks the logo: the stock 5.JPG when "Foto"/"Vendodhja" is
    ''' empty, or else the path stored there.
    ''' </summary>
    Private Sub frmNryshoLogon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language()
        Dim boxHalfWidth As Integer
        Dim formHalfHeight As Integer
        Dim boxHalfHeight As Integer
        Dim newLeft As Integer
        Dim qendrolistenKontejeren1 As Integer
        ' The "/" operator gives a Double, and storing it in an Integer rounds it, with halves
        ' going to even, so a width of 801 gives 400. The same variable is reused for the top edge
        ' further down.
        qendrolistenKontejeren1 = Me.Width / 2
        formHalfHeight = Me.Height / 2
        boxHalfWidth = gboxNdryshoLogon.Width / 2
        boxHalfHeight = gboxNdryshoLogon.Height / 2
        ' For example, an 800-wide form and a 444-wide box give 400 - 222 = 178 as the left edge.
        newLeft = qendrolistenKontejeren1 - boxHalfWidth
        qendrolistenKontejeren1 = formHalfHeight - boxHalfHeight
        Try
            gboxNdryshoLogon.Location = New Point(newLeft, qendrolistenKontejeren1)
            txtLogo.Text = INI_File.GetString("Emri", "Logo", "(none)")

            Using imgStream As Stream = File.OpenRead(RoamingAppData + "\FolderData\image\1.JPG")
                ' New Bitmap copies the picture, so it stays usable after Using closes the stream.
                pb.Image = New Bitmap(Image.FromStream(imgStream))
            End Using

            If INI_File.GetString("Foto", "Vendodhja", "(none)") = "" Then

                Using imgStream As Stream = File.OpenRead(RoamingAppData + "\FolderData\Logo\5.JPG")
                    pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
                End Using
                ' Leaving here skips reading a stored path that is empty.
                Exit Sub
            End If
            Using imgStream As Stream = File.OpenRead(INI_File.GetString("Foto", "Vendodhja", "(none)"))
                pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
            End Using
        Catch ex As Exception
            ' Any failure above, such as a stored file that is gone, falls back to 5.JPG. If that
            ' also fails, the logo is left unchanged.
            Try
                Using imgStream As Stream = File.OpenRead(RoamingAppData + "\FolderData\Logo\5.JPG")
                    pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
                End Using
            Catch : End Try
        End Try
    End Sub

    Private Sub btnRuaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuaj.Click
        Try
            ' A file picked in the dialog wins over a browsed stock picture, because it clears the
            ' flag first.
            If OpenFileDialog1.FileName <> "" Then
                ndryshoFotonKlik = 0
            End If

            If ndryshoFotonKlik = 1 And OpenFileDialog1.FileName = "" Then
                ' For example, after browsing "nr" to 7 with no file picked, the stored path ends
                ' in "\FolderData\Logo\7.JPG". If neither case holds, only the name is saved.
                INI_File.WriteString("Foto", "Vendodhja", (RoamingAppData + "\FolderData\Logo\" + (INI_File.GetString("NrFoto", "nr", "(none)") & ".JPG")))
            Else
                If OpenFileDialog1.FileName <> "" Then
                    INI_File.WriteString("Foto", "Vendodhja", OpenFileDialog1.FileName)
                End If
            End If
            INI_File.WriteString("Emri", "Logo", txtLogo.Text)
            ' The name box stays locked until btnNdryshoEmrin is clicked.
            txtLogo.Enabled = False
            lblURuajtMeSukses.Visible = True
            ndryshoFotonKlik = 0
        Catch : End Try
    End Sub

    Private Sub btnNdryshoEmrin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNdryshoEmrin.Click
        txtLogo.Enabled = True
        lblURuajtMeSukses.Visible = False
    End Sub

    Private Sub btnNryshoFoton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNryshoFoton.Click
        lblURuajtMeSukses.Visible = False
        ' A picked file is only previewed in FileOk and is written to the INI on Save.
        OpenFileDialog1.ShowDialog()
    End Sub


    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Using imgStream As Stream = File.OpenRead(OpenFileDialog1.FileName)
                pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
            End Using
        Catch
            ' A file that is no picture is not kept for Save.
            OpenFileDialog1.FileName = ""
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Shows the next stock logo. It clears any dialog pick and sets the flag so Save stores the
    ''' numbered file.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            lblURuajtMeSukses.Visible = False
            OpenFileDialog1.FileName = ""
            ndryshoFotonKlik = 1
            ' The INI string is compared and added as a number, so "nr" runs from 1 to 18 and
            ' wraps: 18 becomes 1 and 5 becomes 6.
            If INI_File.GetString("NrFoto", "nr", "(none)") >= 18 Then
                INI_File.WriteString("NrFoto", "nr", 1)
            Else
                INI_File.WriteString("NrFoto", "nr", INI_File.GetString("NrFoto", "nr", "(none)") + 1)
            End If

            Using imgStream As Stream = File.OpenRead(RoamingAppData + "\FolderData\Logo\" + INI_File.GetString("NrFoto", "nr", "(none)") + ".JPG")
                pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
            End Using

        Catch : End Try
    End Sub

    ''' <summary>
    ''' Shows the previous stock logo, with the same flag rules as the next button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            lblURuajtMeSukses.Visible = False
            OpenFileDialog1.FileName = ""
            ndryshoFotonKlik = 1
            ' Wraps downward: 1 becomes 18 and 6 becomes 5.
            If INI_File.GetString("NrFoto", "nr", "(none)") <= 1 Then
                INI_File.WriteString("NrFoto", "nr", 18)
            Else
                INI_File.WriteString("NrFoto", "nr", INI_File.GetString("NrFoto", "nr", "(none)") - 1)
            End If
            Using imgStream As Stream = File.OpenRead(RoamingAppData + "\FolderData\Logo\" + INI_File.GetString("NrFoto", "nr", "(none)") + ".JPG")
                pbLogo.Image = New Bitmap(Image.FromStream(imgStream))
            End Using
        Catch : End Try

    End Sub

    ''' <summary>
    ''' Centres the box using a fixed size of 444 by 272 rather than its measured size. For example,
    ''' a 1000 by 600 form gives a left of 278 and a top of 164.
    ''' </summary>
    Private Sub pb_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb.Resize
        gboxNdryshoLogon.BackColor = NgjyraSfondit
        Dim frmWidth As Integer = Me.Width
        Dim frmHeight As Integer = Me.Height
        Dim boxWidth As Integer = 444
        Dim boxHeight As Integer = 272
        gboxNdryshoLogon.Left = (frmWidth / 2) - (boxWidth / 2)
        gboxNdryshoLogon.Top = (frmHeight / 2) - (boxHeight / 2)
    End Sub
End Class
