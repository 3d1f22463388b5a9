''' <summary>
''' The program's start: unpacks the data folder on the first run, sets the saved language, then
''' shows MainWindow when the licence is valid and the License window otherwise. It stays hidden
''' and open, since closing the main form would end the program.
''' </summary>
Public Class Start1
    Inherits Form

    ''' <summary>
    ''' Start1 never puts its window on screen: its Load runs once, when the program first shows it.
    ''' Under Mono, Opacity 0 and ShowInTaskbar set in Load made a new window and left the first one
    ''' mapped, black under a window manager, and a Hide in Shown came after the window was mapped.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso Not IsHandleCreated Then
            CreateHandle()
            OnLoad(EventArgs.Empty)
        End If
        MyBase.SetVisibleCore(False)
    End Sub

    Private Sub Start1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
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
End Class
