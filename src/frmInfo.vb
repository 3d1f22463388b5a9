''' <summary>
''' Sets the shared background colour, loads picSfondi from FolderData\image\2.jpg under
''' RoamingAppData and centres gbAutor; an error at any step silently skips the steps after it. The
''' link opens a web page, through xdg-open on Unix.
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = NgjyraSfondit

        Try
            Call Language()
            Using stream As IO.Stream = IO.File.OpenRead(RoamingAppData & "\FolderData\image\2.jpg")
                ' Copying into a new Bitmap frees the image from the stream, which Using closes
                ' right after.
                picSfondi.Image = New Bitmap(Image.FromStream(stream))
            End Using

            Dim x, y As Integer

            x = (Me.Width / 2) - (gbAutor.Width / 2)
            y = (Me.Height / 2) - (gbAutor.Height / 2)

            gbAutor.Location = New Point(x, y)
        Catch
        End Try

    End Sub



    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Mono on Linux starts no program for a URL given to Process.Start; xdg-open hands it
            ' to the desktop's browser.
            System.Diagnostics.Process.Start("xdg-open", "http://www.vendor.example/")
        Else
            System.Diagnostics.Process.Start("http://www.vendor.example/")
        End If
    End Sub
End Class
