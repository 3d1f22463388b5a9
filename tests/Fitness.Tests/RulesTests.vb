Imports System.Drawing.Printing

''' <summary>
''' Checks the IniFile reader and writer, and the paging of PrinterClass over a bound DataGrid.
''' </summary>
Public Class RulesTests
    <Fact>
    Public Sub IniFileGivesDefaultsForWhatIsMissingAndWritesKeepTheRest()
        ' A new random name means the file does not exist yet, so every read falls back to the
        ' default.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")
        Dim ini As New IniFile(file)
        Assert.Equal("(none)", ini.GetString("Gjuha", "shteti", "(none)"))
        ini.WriteString("Gjuha", "shteti", "sq-AL")
        ini.WriteString("NrFoto", "nr", 5)
        ini.WriteString("Gjuha", "tjeter", "x")
        ' Rewriting an existing key replaces its value in place. A new key is added to its own
        ' section, and a new section is added after the existing ones.
        ini.WriteString("Gjuha", "shteti", "en-US")
        Assert.Equal("en-US", ini.GetString("Gjuha", "shteti", "(none)"))
        Assert.Equal("x", ini.GetString("Gjuha", "tjeter", "(none)"))
        Assert.Equal("5", ini.GetString("NrFoto", "nr", "(none)"))
        ' A key is looked up only within its own section.
        Assert.Equal("(none)", ini.GetString("NrFoto", "shteti", "(none)"))
        Assert.Equal("(none)", ini.GetString("Emri", "Logo", "(none)"))
        ' The integer 5 is written as the text "5". Sections keep the order of their first write,
        ' with no blank lines between them.
        Assert.Equal({"[Gjuha]", "shteti=en-US", "tjeter=x", "[NrFoto]", "nr=5"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub PrinterClassPrintsPageByPageUntilEveryRowIsOut()
        Dim table As New DataTable("Table1")
        table.Columns.Add("ID", GetType(Long))
        table.Columns.Add("Emer")
        For i As Integer = 1 To 150
            table.Rows.Add(i, "Name" & i)
        Next
        ' The DataTable's name, Table1, must match the MappingName of the table style added below.
        Dim grid As New DataGrid With {.DataSource = table.DefaultView, .CaptionText = "ALL CUSTOMERS", .HeaderFont = New Font("Verdana", 12)}
        grid.TableStyles.Add(New DataGridTableStyle With {.MappingName = "Table1"})
        ' After the binding context is given, the style holds one column style for each table
        ' column, 2 here.
        grid.BindingContext = New BindingContext()
        Assert.Equal(2, grid.TableStyles(0).GridColumnStyles.Count)
        Dim doc As New PrintDocument()
        doc.DefaultPageSettings.PaperSize = New PaperSize("A4", 840, 1150)
        Dim printer As New PrinterClass(doc, grid)
        Dim pages As Integer = 0
        Using picture As New Bitmap(840, 1150)
            Using g As Graphics = Graphics.FromImage(picture)
                ' Print returns True while rows remain for another page. The cap of 20 stops the
                ' loop if it never returns False.
                Do
                    pages += 1
                Loop While printer.Print(g) AndAlso pages < 20
            End Using
            Dim m As Margins = doc.DefaultPageSettings.Margins
            ' The last page drawn must have ink in the 300 by 60 area at the top-left margin,
            ' where the caption and header start.
            Dim inked = From x In Enumerable.Range(m.Left, 300) From y In Enumerable.Range(m.Top, 60) Where picture.GetPixel(x, y).A <> 0
            Assert.NotEmpty(inked)
        End Using
        ' 150 rows need more than one page but no more than ten.
        Assert.InRange(pages, 2, 10)
        table.Rows.Clear()
        table.Rows.Add(1, "One")
        Using picture As New Bitmap(840, 1150)
            ' A single row fits on one page, so the first Print already reports that no page
            ' follows.
            Assert.False(New PrinterClass(doc, grid).Print(Graphics.FromImage(picture)))
        End Using
    End Sub
End Class
