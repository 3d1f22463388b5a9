Imports System.Drawing.Printing

Namespace Print
''' <summary>
''' Prints a DataGrid page by page inside the document's margins: the caption, the column headers
''' of TableStyles(0) at their widths, then the rows of the grid's data.
''' </summary>
Public Class PrinterClass
    Private ReadOnly doc As PrintDocument
    Private ReadOnly grid As DataGrid
    Private nextRow As Integer = 0

    Public Sub New(ByVal doc As PrintDocument, ByVal grid As DataGrid)
        Me.doc = doc
        Me.grid = grid
    End Sub

    ''' <summary>
    ''' Prints one page and returns True while rows remain for another.
    ''' </summary>
    Public Function Print(ByVal g As Graphics) As Boolean
        Dim view As DataView = CType(grid.DataSource, DataView)
        Dim styles As GridColumnStylesCollection = grid.TableStyles(0).GridColumnStyles
        ' Mono's printer Graphics places text at points and draws fonts a third too large (their size
        ' at 96 pixels an inch, taken as points), while lines follow the page unit. In points scaled
        ' by 0.72 a unit is the printer's hundredth of an inch for both, and fonts come out at 96/100
        ' of their size, as on the preview's page.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not doc.PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Point
            g.ScaleTransform(0.72F, 0.72F)
        End If
        Dim page As PageSettings = doc.DefaultPageSettings
        Dim m As Margins = page.Margins
        Dim left As Single = m.Left
        Dim bottom As Single = If(page.Landscape, page.PaperSize.Width, page.PaperSize.Height) - m.Bottom
        Dim y As Single = m.Top

        Dim headerHeight As Single = g.MeasureString("X", grid.HeaderFont).Height
        Dim rowHeight As Single = g.MeasureString("X", grid.Font).Height + 4
        g.DrawString(grid.CaptionText, grid.HeaderFont, Brushes.Black, left, y)
        y += headerHeight * 1.5F
        Dim x As Single = left
        For Each col As DataGridColumnStyle In styles
            g.DrawString(col.HeaderText, grid.HeaderFont, Brushes.Black, x, y)
            x += col.Width
        Next
        y += headerHeight
        g.DrawLine(Pens.Black, left, y, x, y)

        While nextRow < view.Count AndAlso y + rowHeight <= bottom
            x = left
            For Each col As DataGridColumnStyle In styles
                g.DrawString(Convert.ToString(view(nextRow)(col.MappingName)), grid.Font, Brushes.Black, x, y + 2)
                x += col.Width
            Next
            y += rowHeight
            nextRow += 1
        End While
        Return nextRow < view.Count
    End Function
End Class
End Namespace
