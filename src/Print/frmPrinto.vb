' Shows every row of the klient table in a DataGrid, centred on the form with the print and
' preview buttons beneath it, and prints that grid page by page. The load handler lays out the
' controls, fills the grid, then builds a PrinterClass over it. Each button rebuilds that
' PrinterClass before printing or previewing, and the PrintPage handler asks it to draw one page
' at a time.
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Data
Imports System.Data.OleDb

Namespace Print
Public Class frmPrinto

    ''' <summary>
    ''' Shared by the load handler, both buttons and PrintPage, which always uses the most recently
    ''' built instance.
    ''' </summary>
    Dim PrintC As PrinterClass
    Dim conn As OleDbConnection
    Private connectionString As String = _
       "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + RoamingAppData + "\FolderData\db1.mdb"
    Dim sql As String = String.Empty
    Dim ds As DataSet

    Private Sub frmPrinto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim MyWidth, MyWidth1 As Integer
        Dim MyHeight As Integer
        Dim MyX As Integer
        Dim MyY As Integer

        ' Integer assignment rounds the halves. With a form 800 wide and a grid 600 wide, the
        ' grid's left edge is 400 - 300 = 100.
        MyWidth = Me.Width / 2
        MyWidth1 = dataGrid.Width / 2
        MyX = MyWidth - MyWidth1
        MyY = 0
        dataGrid.Location = New Point(MyX, MyY)

        MyWidth1 = Me.Width / 2
        MyWidth = btnPrinto.Width / 2
        ' The print button is 280 right of centre and the preview button 150 right of it, both 25
        ' below the grid. With a form 800 wide and a button 100 wide, the print button sits at 400
        ' - 50 + 280 = 630.
        MyX = MyWidth1 - MyWidth + 280

        MyHeight = dataGrid.Height + 25
        btnPrinto.Location = New Point(MyX, MyHeight)

        MyWidth1 = Me.Width / 2
        MyWidth = btnShiko.Width / 2
        MyX = MyWidth1 - MyWidth + 150
        MyHeight = dataGrid.Height + 25
        btnShiko.Location = New Point(MyX, MyHeight)

        Me.BackColor = NgjyraSfondit
        Try
            ModuleLanguage.Language()
            ' The grid must be filled before PrinterClass is built over it. Errors here are
            ' swallowed, so the form still opens.
            FillDataGrid()
            PrintC = New PrinterClass(PrintDocument1, dataGrid)
        Catch
        End Try

    End Sub

    Private Sub FillDataGrid()
        Try
            Dim adpt As OleDbDataAdapter
            Dim myDataSet As DataSet
            Dim myDataTable As DataTable
            Dim Ctable As DataTable
            Dim ts As DataGridTableStyle
            myDataTable = New DataTable
            myDataSet = New DataSet
            myDataSet.Tables.Add(myDataTable)
            con.Open()
            adpt = New OleDbDataAdapter("SELECT ID, Emer, Mbiemer, Data_e_Regjistrimit, Paguar_deri from klient ", con)
            adpt.Fill(myDataTable)
            con.Close()
            dataGrid.DataSource = myDataTable.DefaultView

            ' The data set holds only the one filled table, so this adds exactly one style, which
            ' the width settings below reach as TableStyles(0).
            For Each Ctable In myDataSet.Tables
                ts = New DataGridTableStyle
                ts.MappingName = Ctable.TableName
                dataGrid.TableStyles.Add(ts)
            Next

            dataGrid.CaptionText = "TE GJITHE KLIENTET"
            dataGrid.HeaderFont = New Font("Verdana", 12)


            ' Column indexes follow the order of the SELECT, so ID gets 60 and the other four get
            ' 140.
            dataGrid.TableStyles(0).GridColumnStyles(0).Width = 60
            dataGrid.TableStyles(0).GridColumnStyles(1).Width = 140
            dataGrid.TableStyles(0).GridColumnStyles(2).Width = 140
            dataGrid.TableStyles(0).GridColumnStyles(3).Width = 140
            dataGrid.TableStyles(0).GridColumnStyles(4).Width = 140

            Dim Kulturen As String = Thread.CurrentThread.CurrentUICulture.Name
            ' For sq-AL the caption set above stays and the column headers stay the field names;
            ' any other culture gets English text, with column 0 keeping its field name.
            If Kulturen = "sq-AL" Then Exit Sub
            dataGrid.CaptionText = "ALL CUSTOMERS"
            dataGrid.TableStyles(0).GridColumnStyles(1).HeaderText = "Name"
            dataGrid.TableStyles(0).GridColumnStyles(2).HeaderText = "Surname"
            dataGrid.TableStyles(0).GridColumnStyles(3).HeaderText = "Registered"
            dataGrid.TableStyles(0).GridColumnStyles(4).HeaderText = "Paid Until"

        Catch ex As Exception
            con.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinto.Click
        ' Rebuilt on each print so drawing starts again from the first row.
        PrintC = New PrinterClass(PrintDocument1, dataGrid)
        ' Mono's preview leaves its own controller on the document, so printing after a preview
        ' would print nothing; the printer's controller is set back each time.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
        PrintDocument1.Print()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShiko.Click
        PrintC = New PrinterClass(PrintDocument1, dataGrid)
        ' PaperSize measures in hundredths of an inch, so this page is 8.4 by 11.5 inches.
        Dim ps As New PaperSize("A4", 840, 1150)
        ps.PaperName = PaperKind.A4
        PrintDocument1.DefaultPageSettings.PaperSize = ps
        PrintPreviewDialog1.WindowState = FormWindowState.Normal
        PrintPreviewDialog1.StartPosition = FormStartPosition.CenterScreen
        PrintPreviewDialog1.ClientSize = New Size(600, 600)
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Mund As Boolean = PrintC.Print(e.Graphics)
        If Mund Then
            ' Left False otherwise, so printing stops once PrinterClass.Print returns False.
            e.HasMorePages = True
        End If
    End Sub

End Class
End Namespace
