''' <summary>
''' Shows the history grid: on load it sizes and centres its controls, fills the grid through
''' showhistoria, gives English headers unless the UI culture is sq-AL, and sorts descending on
''' column 0. Double-clicking a row puts its column 2 value in idHistoria, calls
''' DopioKlikuNeHistori, and opens frmFshijProfil only if nr is then nonzero.
''' </summary>
Public Class frmHistoria


    Private Sub frmHistoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Call Language()
        DataGridView1.Width = Me.Width - 100

        Dim x1, halfWidth As Integer

        'Qendrimi i labelit te sotem
        x1 = Me.Width / 2
        halfWidth = lblHistoria.Width / 2

        lblHistoria.Location = New Point(x1 - halfWidth, 9)
        btnFshijHistorine.Location = New Point((DataGridView1.Width - 123), 553)

        Me.BackColor = NgjyraSfondit


        showhistoria()

        Dim temp As String
        temp = System.Threading.Thread.CurrentThread.CurrentUICulture.Name

        ' In sq-AL the designer headers stay as they are; column 2, the one read on double-click,
        ' is never relabelled.
        If temp = "sq-AL" Then

        Else

            DataGridView1.Columns(0).HeaderText = "Timestamp"
            DataGridView1.Columns(1).HeaderText = "Action"
            DataGridView1.Columns(3).HeaderText = "Name"
            DataGridView1.Columns(4).HeaderText = "Surname"
            DataGridView1.Columns(5).HeaderText = "Registered"
            DataGridView1.Columns(6).HeaderText = "Paid until"

        End If

        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)

    End Sub

    Private Sub btnFshijHistorine_Click(sender As System.Object, e As System.EventArgs) Handles btnFshijHistorine.Click
        dboxFshijHistorine.Show()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ' A double-click on the header gives RowIndex -1, so this lookup throws and the empty
            ' Catch leaves the form as it is.
            idHistoria = DataGridView1.Rows(e.RowIndex).Cells(2).Value
            DopioKlikuNeHistori()

            If nr = 0 Then
                MsgBox("Klienti eshte fshire nga te dhenat!", vbInformation, "")
                Exit Sub
            End If
            frmFshijProfil.Show()

        Catch ex As Exception

        End Try
    End Sub
End Class
