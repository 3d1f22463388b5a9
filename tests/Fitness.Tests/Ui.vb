Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code on one thread with a message loop, as the program runs: the forms'
''' default instances belong to the thread that makes them. Message boxes are answered with OK and
''' their texts kept in Notices; a file dialog is answered with FileAnswer, or cancelled.
''' </summary>
Public Module Ui
    Public ReadOnly Notices As New List(Of String)
    Public FileAnswer As String
    ''' <summary>Exceptions that a handler let out, which the program would show in a dialog.</summary>
    Public ReadOnly Errors As New List(Of Exception)
    Public ReadOnly Data As String = RoamingAppData & "\FolderData\"
    Private ReadOnly Database As String = "Data Source=" & (Data & "db1.mdb").Replace("\", "/")
    Private pump As Form
    Private previewShown As Form
    Private ReadOnly ready As New ManualResetEvent(False)
    Private ReadOnly work As New Concurrent.ConcurrentQueue(Of Action)

    ''' <summary>The program's default form instances, on the thread that Run uses.</summary>
    Friend ReadOnly Property Forms As Fitness.My.MyProject.MyForms
        Get
            Return Fitness.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal action As Action)
        If pump Is Nothing Then
            Dim t As New Thread(AddressOf Loop_)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        work.Enqueue(Sub()
                         Try
                             action()
                             Application.DoEvents()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
        done.WaitOne()
        If failure Is Nothing AndAlso Errors.Count > 0 Then failure = Errors(0)
        Errors.Clear()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' The work is taken from a queue by a timer of the UI thread, not by Control.Invoke, which
    ''' would run it in the calling thread's context, where the default form instances differ.
    ''' </summary>
    Private Sub Loop_()
        ' As the program's application framework does before its first window.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        pump = New Form With {.ShowInTaskbar = False, .Opacity = 0}
        Dim worker As New Windows.Forms.Timer With {.Interval = 10}
        AddHandler worker.Tick, Sub()
                                    Dim next_ As Action = Nothing
                                    While work.TryDequeue(next_)
                                        next_()
                                    End While
                                End Sub
        worker.Start()
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, AddressOf Answer_
        answer.Start()
        AddHandler pump.Load, Sub() ready.Set()
        Application.Run(pump)
    End Sub

    Private Sub Answer_(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Notices.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf TypeOf f Is PrintPreviewDialog AndAlso f IsNot previewShown Then
                ' Drawn outside this tick, so that a message box the preview shows is answered.
                previewShown = f
                f.BeginInvoke(Sub()
                                  CType(f, PrintPreviewDialog).PrintPreviewControl.Refresh()
                                  f.Close()
                                  previewShown = Nothing
                              End Sub)
            ElseIf f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
                If FileAnswer Is Nothing Then
                    f.Close()
                Else
                    All(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileAnswer
                    FileAnswer = Nothing
                    All(f).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                End If
            End If
        Next
    End Sub

    Private Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>A fresh data folder, as the first run unpacks it, and MainWindow open past the licence window.</summary>
    Public Sub Fresh()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f IsNot pump AndAlso Not TypeOf f Is Fitness.MainWindow AndAlso Not TypeOf f Is License AndAlso Not TypeOf f Is Start1 Then f.Close()
                Next
                If IO.Directory.Exists(RoamingAppData) Then IO.Directory.Delete(RoamingAppData, True)
                unzip()
                Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                Language()
                If Not Forms.MainWindow.Visible Then
                    Forms.Start1.Show()
                    Forms.License.btnSkip.PerformClick()
                End If
                Notices.Clear()
            End Sub)
    End Sub

    ''' <summary>Raises a control's event as the user's mouse does, e.g. Raise(pic, "OnClick", EventArgs.Empty).</summary>
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Public Sub DoubleClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, row))
    End Sub

    ''' <summary>Runs a camera preview's timer twice: the first frame must be released for the second.</summary>
    Public Sub AssertEachFrameIsReleased(ByVal timer As Windows.Forms.Timer, ByVal preview As PictureBox)
        Dim tick As MethodInfo = GetType(Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        tick.Invoke(timer, {EventArgs.Empty})
        Dim first As Image = preview.Image
        tick.Invoke(timer, {EventArgs.Empty})
        Assert.NotSame(first, preview.Image)
        Assert.Throws(Of ArgumentException)(Function() first.Width)
    End Sub

    ''' <summary>Adds a member through the add form, as a user types one in.</summary>
    Public Sub AddMember(ByVal name As String, ByVal surname As String, ByVal registered As Date, ByVal months As Integer, ByVal days As Integer, Optional ByVal capture As Boolean = False)
        Run(Sub()
                Forms.MainWindow.ShtoToolStripMenuItem.PerformClick()
                With Forms.frmShto
                    .txtEmer.Text = name
                    .txtMbiemer.Text = surname
                    .dtpRegjistrim.Value = registered
                    .cmbMuaj.SelectedItem = months.ToString()
                    .cmbDite.SelectedItem = days.ToString()
                    If capture Then .btnFotografo.PerformClick()
                    .btnShtoKlient.PerformClick()
                End With
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs an action with a stand-in xdg-open first on PATH, and gives the address that it was
    ''' handed, or Nothing where it was not run within ten seconds.
    ''' </summary>
    Public Function Browsed(ByVal action As Action) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > " & folder & "/url" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & folder & "/xdg-open").WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & searchPath)
        Try
            Run(action)
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        For i As Integer = 1 To 100
            If File.Exists(folder & "/url") AndAlso File.ReadAllText(folder & "/url").EndsWith(vbLf) Then Return File.ReadAllText(folder & "/url").TrimEnd()
            Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>Runs a statement straight on the SQLite file, to lay out data for a test.</summary>
    Public Sub Exec(ByVal sql As String)
        Using c As New Mono.Data.Sqlite.SqliteConnection(Database)
            c.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Rows that a query gives, read straight from the SQLite file.</summary>
    Public Function Rows(ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection(Database)
            Using da As New Mono.Data.Sqlite.SqliteDataAdapter(sql, c)
                da.Fill(t)
            End Using
        End Using
        Return t
    End Function
End Module
