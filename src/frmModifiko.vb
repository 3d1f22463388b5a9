''' <summary>
''' Shows client records in a grid, filters them by an exact first or last name match, and opens a
''' profile form for the row the user double-clicks. Load sets the layout and the database path held
''' in con, then calls showitems and selektokerko. Search opens con directly, and rebinding the grid
''' recreates its columns, so every path hides column 5 again and calls rowheader afterwards. A
''' double-click copies the row's six cells into shared variables, which frmProfili is shown after.
''' </summary>
Public Class frmModifiko

    Private Sub frmModifiko_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language()
        DataGridView1.Width = Me.Width - 100
        ' Width / 2 is a Double, and assigning it to an Integer rounds it, so a width of 801 gives
        ' 400.
        Dim pointx As Integer = Me.Width / 2
        Dim w1 As Integer = lblModifikoKlient.Width / 2
        Dim w2 As Integer
        w2 = pointx - w1

        Dim y As Integer = 9
        lblModifikoKlient.Location = New Point(w2, y)
        btnAfishojiTeGjithe.Location = New Point(DataGridView1.Width - 100, 84)

        Me.BackColor = NgjyraSfondit
        ' The path is set here, before the calls below and before any later search opens con.
        con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " & RoamingAppData & "\FolderData\db1.mdb"

        ' krijojme kolonat ne tabel
        showitems()
        selektokerko()
        ' Column 5 stays in the data even when hidden, because a double-click still reads it into
        ' foto.
        DataGridView1.Columns(5).Visible = False
        Dim thc As String = Threading.Thread.CurrentThread.CurrentUICulture.Name
        ' Only sq-AL keeps the headers as they are, and every other UI culture gets English ones.
        Select Case thc
            Case "sq-AL"
            Case Else
                DataGridView1.Columns(1).HeaderText = "Name"
                DataGridView1.Columns(2).HeaderText = "Surname"
                DataGridView1.Columns(3).HeaderText = "Registered"
                DataGridView1.Columns(4).HeaderText = "Paid until"
        End Select
        kushti = 0
        ' kushti qe mos te ekzistoj forma hapur 1 here ne kohe ( ne Shikoj )
        Dim w As Integer = 244
        Dim pwidth As Integer = Me.Width

        ' This repositions the label using a fixed width of 244, replacing the left edge set
        ' above. For a width of 800, this gives 400 - 122 = 278.
        Dim x As Integer = pwidth / 2 - w / 2
        lblModifikoKlient.Left = x
        rowheader("frmModifiko")
    End Sub
    Private Sub btnKerkoF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKerko.Click
        Dim strcb As String = txtKerkoF.Text
        Dim dt As New DataTable
        Dim ds As New DataSet
        ds.Tables.Add(dt)
        Dim adp As OleDb.OleDbDataAdapter
        con.Open()
        ' OleDb binds ? by position, so both receive the same text. Matching is exact, so "Ann"
        ' does not find "Anna".
        adp = New OleDb.OleDbDataAdapter("Select * from klient WHERE (Emer=? or Mbiemer=?) ", con)
        adp.SelectCommand.Parameters.AddWithValue("?", strcb)
        adp.SelectCommand.Parameters.AddWithValue("?", strcb)
        adp.Fill(dt)
        con.Close()
        DataGridView1.DataSource = dt.DefaultView
        DataGridView1.Columns(5).Visible = False
        rowheader("frmModifiko")
    End Sub

    Private Sub btnTeGjithe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAfishojiTeGjithe.Click
        showitems()
        DataGridView1.Columns(5).Visible = False
        rowheader("frmModifiko")
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' A header double-click has RowIndex -1, so Rows(-1) throws and the empty Catch
            ' ignores it.
            index = DataGridView1.CurrentRow.Index
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            emer = DataGridView1.Rows(e.RowIndex).Cells(1).Value
            mbiemer = DataGridView1.Rows(e.RowIndex).Cells(2).Value
            dtp = DataGridView1.Rows(e.RowIndex).Cells(3).Value
            paguar = DataGridView1.Rows(e.RowIndex).Cells(4).Value
            foto = DataGridView1.Rows(e.RowIndex).Cells(5).Value
            ' As a container, this form hosts the profile itself. Otherwise, the profile joins
            ' this form's MDI parent and this form closes.
            If Me.IsMdiContainer = True Then
                frmProfili.MdiParent = Me
                frmProfili.Width = Me.Width
                frmProfili.Height = Me.Height
            Else
                frmProfili.MdiParent = Me.MdiParent
                frmProfili.Height = Me.MdiParent.Height
                frmProfili.Width = Me.MdiParent.Width
                Me.Close()
            End If
            frmProfili.Show()
            rowheader("frmModifiko")
        Catch ex As Exception

        End Try
    End Sub
End Class
