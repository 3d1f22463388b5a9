''' <summary>
''' The program's start: unpacks the data folder on the first run, sets the saved language, then
''' shows MainWindow when the licence is valid and the License window otherwise. It stays hidden
''' and open, since closing the main form would end the program.
''' </summary>
Public Class Start1
    Inherits Form

    Private Sub Start1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ShowInTaskbar = False
        Opacity = 0
        If Not IO.Directory.Exists(RoamingAppData & "\FolderData") Then unzip()
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(gjuha)
        Language()
        ' Under Mono an auto-sized MDI container leaves its client area 1x1, and an auto-sized,
        ' maximized MDI child is laid out again and again for minutes. These forms are all maximized,
        ' where AutoSize has nothing to size, so it is turned off for MainWindow and each child.
        MainWindow.AutoSize = False
        AddHandler MainWindow.Controls.OfType(Of MdiClient)().First().ControlAdded, Sub(s, a) a.Control.AutoSize = False
        Dim answer As Dictionary(Of String, String) = checkLicense()
        If CBool(answer("valid")) Then
            MainWindow.Show()
        Else
            License.lblLicenseError.Text = answer("message")
            If CInt(answer("trial")) >= 0 Then License.lblDiteTeMbetura.Text = answer("trial")
            License.Show()
        End If
    End Sub

    Private Sub Start1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Hide()
    End Sub
End Class
