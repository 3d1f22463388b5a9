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
    Public ReadOnly Data As String = RoamingAppData & "\FolderData\"
    Private pump As Form
    Private ReadOnly ready As New ManualResetEvent(False)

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
        pump.Invoke(Sub()
                        Try
                            action()
                            Application.DoEvents()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Loop_()
        pump = New Form With {.ShowInTaskbar = False}
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, AddressOf Answer_
        answer.Start()
        AddHandler pump.Load, Sub() ready.Set()
        pump.Opacity = 0
        Application.Run(pump)
    End Sub

    Private Sub Answer_(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Notices.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf TypeOf f Is PrintPreviewDialog Then
                f.Close()
            ElseIf f.GetType().Name.Contains("FileDialog") Then
                Dim name As ComboBox = All(f).OfType(Of ComboBox)().First(Function(c) c.Name.Contains("ileName") OrElse c.Parent Is f)
                If FileAnswer Is Nothing Then
                    f.Close()
                Else
                    name.Text = FileAnswer
                    FileAnswer = Nothing
                    All(f).OfType(Of Button)().First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
                End If
            End If
        Next
    End Sub

    Private Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>A fresh data folder, as the first run unpacks it, and only MainWindow open.</summary>
    Public Sub Fresh()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f IsNot pump AndAlso f IsNot Forms.MainWindow AndAlso Not TypeOf f Is License Then f.Close()
                Next
                If IO.Directory.Exists(RoamingAppData) Then IO.Directory.Delete(RoamingAppData, True)
                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Fitness.MainWindow).Assembly.Location), "FolderData.zip"))
                    zip.ExtractAll(RoamingAppData)
                End Using
                Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                Forms.Start1.Show()
                Language()
                Notices.Clear()
            End Sub)
    End Sub

    ''' <summary>Rows that a query gives, read straight from the SQLite file.</summary>
    Public Function Rows(ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & (Data & "db1.mdb").Replace("\", "/"))
            Using da As New Mono.Data.Sqlite.SqliteDataAdapter(sql, c)
                da.Fill(t)
            End Using
        End Using
        Return t
    End Function
End Module
