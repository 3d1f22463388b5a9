''' <summary>
''' The program's start: unpacks the data folder on the first run, sets the saved language, then
''' shows MainWindow when the licence is valid and the License window otherwise. It stays hidden
''' and open, since closing the main form would end the program.
''' </summary>
Public Class Start1
    Inherits Form

    ''' <summary>
    ''' Set before the window is made: under Mono, setting them in Load made the window anew, ran
    ''' Load again and left the first window on screen.
    ''' </summary>
    Public Sub New()
        ShowInTaskbar = False
        Opacity = 0
    End Sub

    ''' <summary>
    ''' Under Mono, Opacity 0 leaves an empty black window under a window manager until Hide, which
    ''' may not take; there the window is made a child of Mono's hidden parent window, so that it is
    ''' never on screen.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim params As CreateParams = MyBase.CreateParams
            If Type.GetType("Mono.Runtime") IsNot Nothing Then params.Style = params.Style Or &H40000000 ' WS_CHILD
            Return params
        End Get
    End Property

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

    Private Sub Start1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Hide()
    End Sub
End Class
