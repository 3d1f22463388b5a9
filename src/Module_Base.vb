' Holds shared state and routines for an OLE DB database of members (table klient) and a log of
' actions on them (table historia), shown in grids on several forms. Lookup routines such as
' DopioKlikuNeHistori and testini copy one member's columns into the public fields, and
' fshijKlient reads those fields to delete the row and its photo and to write the history entry.
' Every database routine opens the shared connection and closes it again, so the connection must
' be closed whenever one of them is called. File paths are built under the user's roaming
' application data folder, and one camera manager is created when the module first loads.
Imports System.Threading
Imports System.Data.OleDb
Imports TouchlessLib
Imports System.Drawing


Module Module_Base
    ''' <summary>
    ''' Shared by every database routine below, each of which opens and closes it around its own
    ''' query; the connection string is not set here.
    ''' </summary>
    Public con As New OleDbConnection()
    Public index As Integer
    ''' <summary>
    ''' These hold the currently chosen member: DopioKlikuNeHistori or testini fill them, and
    ''' fshijKlient uses them to delete that member and to log the deletion.
    ''' </summary>
    Public id, emer, mbiemer, dtp, paguar, cmbD, foto, koha, veprimi, idmax As String
    Public ngarko As Integer
    Public kushti As Integer = 0


    Public idHistoria As String
    Public nr As Integer
    Public strDetail As String
    Public RoamingPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public RoamingAppData As String = RoamingPath + "\FitnessMenaxher"
    Public INI_File As New IniFile(RoamingAppData + "\FolderData\test.ini")
    Public license_data_file As New IniFile(RoamingAppData + "\FolderData\licdat.ini")
    Public ndryshoFotonKlik As Integer = 0

    Public NgjyraSfondit = ColorTranslator.FromHtml("#7fd7f7")
    Public gjuha As String = INI_File.GetString("Gjuha", "shteti", "en-US")


    Public nrPicBox As Integer
    Public ic As Integer = 0
    Public Touchless As New TouchlessLib.TouchlessMgr()
    ''' <summary>
    ''' Counted once, when the module first loads; getCamera indexes Cameras with ic, so ic has to
    ''' stay below this count.
    ''' </summary>
    Public nrKamera As Integer = Touchless.Cameras.Count


    ''' <summary>
    ''' Both grids bound to the klient data are scrolled to the row at index, and the empty Catch
    ''' discards the error raised when a grid has no row at that index.
    ''' </summary>
    Sub selektokerko()

        Try
            frmModifiko.DataGridView1.Rows(index).Selected = True
            frmModifiko.DataGridView1.FirstDisplayedScrollingRowIndex = index
            frmFshij.DataGridView1.Rows(index).Selected = True
            frmFshij.DataGridView1.FirstDisplayedScrollingRowIndex = index
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Row headers count from 1, so row 0 shows "1" and row 4 shows "5"; any form name other than
    ''' these three changes nothing.
    ''' </summary>
    Sub rowheader(ByVal frmName As String)
        If frmName = "frmFshij" Then
            With frmFshij.DataGridView1
                For Each r In .Rows

                    Dim index As Integer = r.Index + 1
                    r.HeaderCell.Value = index.ToString()

                Next
            End With

        ElseIf frmName = "frmModifiko" Then
            With frmModifiko.DataGridView1
                For Each r In .Rows

                    Dim index As Integer = r.Index + 1
                    r.HeaderCell.Value = index.ToString()

                Next
            End With
        ElseIf frmName = "frmHistoria" Then
            With frmHistoria.DataGridView1
                For Each r In .Rows

                    Dim index As Integer = r.Index + 1
                    r.HeaderCell.Value = index.ToString()

                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Selects the row just above the one that was deleted: with index 3, row 2 is selected and
    ''' scrolled to the top, and with index 0 nothing is selected.
    ''' </summary>
    Sub selektofshij()

        If index > 0 Then
            frmFshij.DataGridView1.Rows(index - 1).Selected = True
            frmFshij.DataGridView1.FirstDisplayedScrollingRowIndex = index - 1
        End If

    End Sub

    ''' <summary>
    ''' The MAX column has no alias, so Access names it "Expr1000", which is the name read back
    ''' here.
    ''' </summary>
    Sub maxID()

        Dim tabeleKlienti As New DataTable
        Dim dset As New DataSet()
        dset.Tables.Add(tabeleKlienti)
        Dim sqlda As OleDbDataAdapter
        con.Open()
        sqlda = New OleDbDataAdapter("Select MAX(ID) from klient", con)
        sqlda.Fill(tabeleKlienti)
        con.Close()
        idmax = tabeleKlienti.Rows(0).Item("Expr1000")

    End Sub

    Sub showhistoria()
        Dim tabeleHistoria As New DataTable
        Dim dset As New DataSet
        dset.Tables.Add(tabeleHistoria)

        Dim sqlda As OleDbDataAdapter
        con.Open()
        sqlda = New OleDbDataAdapter("SELECT * from historia ", con)
        sqlda.Fill(tabeleHistoria)
        con.Close()
        frmHistoria.DataGridView1.DataSource = tabeleHistoria.DefaultView

    End Sub


    ''' <summary>
    ''' Fill executes the DELETE, which empties historia; the grid is then bound to the empty table
    ''' that this returns.
    ''' </summary>
    Sub fshijhistorine()
        Dim tabeleHistoria As New DataTable
        Dim dset As New DataSet
        dset.Tables.Add(tabeleHistoria)
        Dim sqlda As OleDbDataAdapter
        con.Open()
        sqlda = New OleDbDataAdapter("DELETE * from historia ", con)
        sqlda.Fill(tabeleHistoria)
        con.Close()
        frmHistoria.DataGridView1.DataSource = tabeleHistoria.DefaultView
    End Sub

    ''' <summary>
    ''' Looks up the member whose ID equals idHistoria, converted to Long, so a value that is not
    ''' numeric throws. If no row matches, the shared fields keep their old values. A match fills
    ''' them, resets index to 0 and leaves only the close button on frmFshijProfil.
    ''' </summary>
    Sub DopioKlikuNeHistori()
        Dim tabeleKlienti As New DataTable
        Dim dset As New DataSet
        dset.Tables.Add(tabeleKlienti)
        Dim sqlda As OleDbDataAdapter

        con.Open()
        sqlda = New OleDbDataAdapter("Select * from klient WHERE ID = ?", con)
        sqlda.SelectCommand.Parameters.AddWithValue("?", CLng(idHistoria))
        sqlda.Fill(tabeleKlienti)
        con.Close()
        nr = tabeleKlienti.Rows.Count
        If nr <> 0 Then

            index = 0
            id = tabeleKlienti.Rows(0).Item("ID")
            emer = tabeleKlienti.Rows(0).Item("Emer")
            mbiemer = tabeleKlienti.Rows(0).Item("Mbiemer")
            dtp = tabeleKlienti.Rows(0).Item("Data_e_Regjistrimit")
            paguar = tabeleKlienti.Rows(0).Item("Paguar_deri")
            foto = tabeleKlienti.Rows(0).Item("Foto")


            frmFshijProfil.btnFshijKlient.Enabled = False
            frmFshijProfil.btnFshijKlient.Visible = False
            frmFshijProfil.btnAnullo.Enabled = False
            frmFshijProfil.btnAnullo.Visible = False
            frmFshijProfil.btnMbyll.Enabled = True
            frmFshijProfil.btnMbyll.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Both grids are bound to the same DefaultView, so a sort or filter applied in one grid also
    ''' shows in the other.
    ''' </summary>
    Sub showitems()
        Dim tabeleklienti As New DataTable
        Dim dset As New DataSet
        dset.Tables.Add(tabeleklienti)
        Dim sqlda As OleDbDataAdapter

        con.Open()
        sqlda = New OleDbDataAdapter("Select * from klient", con)
        sqlda.Fill(tabeleklienti)
        con.Close()
        frmFshij.DataGridView1.DataSource = tabeleklienti.DefaultView
        frmModifiko.DataGridView1.DataSource = tabeleklienti.DefaultView
    End Sub

    ''' <summary>
    ''' Selects members whose Paguar_deri date is today or earlier, using Access date(). The table
    ''' is returned so that testini can pick a member by row position.
    ''' </summary>
    Function PaPaguar()
        Dim tabeleklienti As New DataTable
        Dim dset As New DataSet
        dset.Tables.Add(tabeleklienti)
        Dim sqlda As OleDbDataAdapter

        con.Open()
        sqlda = New OleDbDataAdapter("Select * from klient WHERE Paguar_deri <= date()  ", con)
        sqlda.Fill(tabeleklienti)
        con.Close()

        frmFshij.DataGridView1.DataSource = tabeleklienti.DefaultView

        frmModifiko.DataGridView1.DataSource = tabeleklienti.DefaultView

        Return tabeleklienti
    End Function

    ''' <summary>
    ''' Touchless is disposed inside the loop, so it is never disposed when no child forms are open.
    ''' </summary>
    Public Sub closeChilds()

        For Each ChildForm As Form In MainWindow.MdiChildren
            Touchless.Dispose()
            ChildForm.Close()
        Next


    End Sub

    Sub fshijKlient()
        Dim tabeleklienti As New DataTable
        Dim dset As New DataSet()
        dset.Tables.Add(tabeleklienti)

        Dim sqlda As OleDbDataAdapter
        con.Open()
        sqlda = New OleDbDataAdapter("Select * from klient ", con)
        sqlda.Fill(tabeleklienti)

        ' The chosen member's row is found by its ID, whatever row it had in the grid.
        Dim fshi As Integer = tabeleklienti.Rows.IndexOf(tabeleklienti.Select("ID = " & id)(0))
        tabeleklienti.Rows(fshi).BeginEdit()
        tabeleklienti.Rows(fshi).Delete()
        tabeleklienti.Rows(fshi).EndEdit()
        ' The command builder derives the DELETE statement from the SELECT, and Update sends it
        ' for the row marked as deleted.
        Dim builder As New OleDbCommandBuilder(sqlda)
        sqlda.Update(tabeleklienti)
        frmFshij.DataGridView1.DataSource = tabeleklienti.DefaultView
        ' This must run while index still holds the deleted member's old row position.
        selektofshij()

        con.Close()

        ' Photos named "klient.jpg" or "1.jpg" stay on disk, and any other photo file of the
        ' member is deleted from the Fotot folder.
        If foto = "klient.jpg" Or foto = "1.jpg" Then
        Else
            Dim del = RoamingAppData + "\FolderData\Fotot\" + foto
            If IO.File.Exists(del) Then
                System.IO.File.Delete(del)
            End If
        End If

        dboxFshijKlient.Close()
        frmFshijProfil.Close()
        MsgBox(ModuleMsgBox.klientiUFshi, vbInformation, "")

        'HISTORIA SECTION
        con.Open()
        Dim tabeleh As New DataTable
        Dim dseth As New DataSet()
        dseth.Tables.Add(tabeleh)
        Dim sqldah As OleDbDataAdapter
        sqldah = New OleDbDataAdapter("Select * from historia", con)
        sqldah.Fill(tabeleh)

        ' The log row copies the deleted member's values from the shared fields, and its action
        ' text is in Albanian only when the UI culture is "sq-AL".
        Dim kup = tabeleh.NewRow()
        With kup
            .Item("KOHA_E_VEPRIMIT") = DateTime.Now
            Dim dil As String = System.Threading.Thread.CurrentThread.CurrentUICulture.Name
            If dil = "sq-AL" Then
                .Item("VEPRIMI") = "U FSHI"
            Else
                .Item("VEPRIMI") = "DELETED"
            End If
            .Item("ID") = id
            .Item("emer") = emer
            .Item("mbiemer") = mbiemer
            .Item("Data_e_Regjistrimit") = dtp
            .Item("Paguar_deri") = paguar
        End With

        tabeleh.Rows.Add(kup)

        Dim builderh As New OleDbCommandBuilder(sqldah)
        sqldah.Update(tabeleh)

        con.Close()
        'END OF HISTORIA SECTION
        showhistoria()
    End Sub

    ''' <summary>
    ''' Handles clicks on picture boxes whose Name is a row number in PaPaguar's result, so a box
    ''' named "2" opens the third member found. Setting kushti to 1 marks the profile as opened from
    ''' here.
    ''' </summary>
    Sub testini(sender As Object, EventArgs As Object)
        Dim pic As System.Windows.Forms.PictureBox
        pic = CType(sender, PictureBox)
        Dim e As String = pic.Name

        Dim dt As DataTable
        dt = PaPaguar()

        index = CInt(e)
        id = dt.Rows(CInt(e)).Item("ID")
        emer = dt.Rows(CInt(e)).Item("Emer")
        mbiemer = dt.Rows(CInt(e)).Item("Mbiemer")
        dtp = dt.Rows(CInt(e)).Item("Data_e_Regjistrimit")
        paguar = dt.Rows(CInt(e)).Item("Paguar_deri")
        foto = dt.Rows(CInt(e)).Item("Foto")

        kushti = 1

        ' When MainWindow is itself an MDI container, the profile becomes its child. Otherwise
        ' MainWindow is a child form, so the profile is attached to MainWindow's parent and sized
        ' to it, and frmMbarimAbonimi is closed.
        If MainWindow.IsMdiContainer = True Then
            frmProfili.MdiParent = MainWindow
            frmProfili.Width = MainWindow.Width
            frmProfili.Height = MainWindow.Height
        Else
            frmProfili.MdiParent = MainWindow.MdiParent
            frmProfili.Height = MainWindow.MdiParent.Height
            frmProfili.Width = MainWindow.MdiParent.Width
            frmMbarimAbonimi.Close()
        End If
        frmProfili.Show()

    End Sub

    ''' <summary>
    ''' Uses camera number ic at 450 by 450 pixels and mirrors the image horizontally.
    ''' </summary>
    Sub getCamera()
        Touchless.CurrentCamera = Touchless.Cameras(ic)
        Touchless.CurrentCamera.CaptureHeight = 450
        Touchless.CurrentCamera.CaptureWidth = 450
        Touchless.CurrentCamera.RotateFlip = Drawing.RotateFlipType.RotateNoneFlipX
    End Sub
End Module
