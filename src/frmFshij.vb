''' <summary>
''' Lists client records from db1.mdb in a grid where one can be picked for deletion. The load sets
''' the connection string before the first listing and lays out the controls around the form width.
''' Searching fills the grid with clients whose name or surname equals the typed text, and the
''' show-all button lists everyone again. Each rebinding hides column 5 again. A double-click copies
''' the row's values into shared variables and opens frmFshijProfil with its delete and cancel
''' buttons shown and its close button hidden.
''' </summary>
Public Class frmFshij

    Private Sub frmFshij_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If any step fails, the steps after it are skipped without a message.
        Try
            Language()

            Dim huaX, y, x, x1 As Integer
            Dim pozF As Point
            DataGridView1.Width = Me.Width - 100
            ' Dividing with / gives a Double, which is rounded when stored in an Integer; x then
            ' starts the label half its width left of the centre.
            huaX = Me.Width / 2
            x1 = lblFshijKlient.Width / 2
            x = huaX - x1

            y = 9
            pozF = New Point(x, y)

            lblFshijKlient.Location = pozF
            btnAfishojiTeGjithe.Location = New System.Drawing.Point(DataGridView1.Width - 100, 84)
            'Ngjyra e forms
            BackColor = NgjyraSfondit

            con.ConnectionString = "provider = microsoft.jet.oledb.4.0; data source = " & RoamingAppData & "\FolderData\db1.mdb"

            Call showitems()
            ' Column 5 holds the photo value used by the profile form.
            DataGridView1.Columns(5).Visible = False

            Dim ss As String
            ss = Threading.Thread.CurrentThread.CurrentUICulture.Name

            ' Only a UI culture other than sq-AL gets the English header texts.
            If ss = "sq-AL" Then
            Else

                DataGridView1.Columns(1).HeaderText = "Name"
                DataGridView1.Columns(2).HeaderText = "Surname"
                DataGridView1.Columns(3).HeaderText = "Registered"
                DataGridView1.Columns(4).HeaderText = "Paid until"

            End If

            Dim fa, W As Integer

            fa = Me.Width
            W = 189

            ' This centres the label again using a fixed width of 189, replacing x: a width of 800
            ' gives 400 - 94.5 = 305.5, stored as 306.
            lblFshijKlient.Left = (fa / 2) - (W / 2)
            rowheader("frmFshij")
        Catch
        End Try
    End Sub

    Private Sub btnKerkoF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKerko.Click
        Dim ad As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        Dim s As String = txtKerkoF.Text
        dt = New DataTable
        ds = New DataSet
        ds.Tables.Add(dt)
        con.Open()
        ' OleDb binds the ? markers by position, so the two values must be added in this order;
        ' both must match exactly.
        ad = New OleDb.OleDbDataAdapter("Select * from klient WHERE (Emer=? or Mbiemer=?) ", con)
        ad.SelectCommand.Parameters.AddWithValue("@Emer", s)
        ad.SelectCommand.Parameters.AddWithValue("@Mbiemer", s)
        ad.Fill(dt)
        con.Close()
        DataGridView1.DataSource = dt.DefaultView
        DataGridView1.Columns(5).Visible = False
        rowheader("frmFshij")

    End Sub

    Private Sub btnTeGjithe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAfishojiTeGjithe.Click
        showitems()
        DataGridView1.Columns(5).Visible = False
        rowheader("frmFshij")
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        Try
            index = DataGridView1.CurrentRow.Index
            ' A header double-click gives RowIndex -1, which throws here, so the profile form does
            ' not open.
            id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            emer = DataGridView1.Rows(e.RowIndex).Cells(1).Value
            mbiemer = DataGridView1.Rows(e.RowIndex).Cells(2).Value
            dtp = DataGridView1.Rows(e.RowIndex).Cells(3).Value
            paguar = DataGridView1.Rows(e.RowIndex).Cells(4).Value
            foto = DataGridView1.Rows(e.RowIndex).Cells(5).Value

            My.Forms.frmFshijProfil.btnFshijKlient.Enabled = True
            My.Forms.frmFshijProfil.btnFshijKlient.Visible = True
            My.Forms.frmFshijProfil.btnAnullo.Enabled = True
            My.Forms.frmFshijProfil.btnAnullo.Visible = True
            My.Forms.frmFshijProfil.btnMbyll.Enabled = False
            My.Forms.frmFshijProfil.btnMbyll.Visible = False
            My.Forms.frmFshijProfil.Show()
            rowheader("frmFshij")

        Catch ex As Exception
        End Try

    End Sub

End Class
