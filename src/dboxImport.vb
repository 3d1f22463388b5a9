Imports System.IO
Imports Ionic.Zip

''' <summary>
''' Dialog that replaces the stored database and photo folder with the contents of a chosen zip
''' backup.
''' </summary>
Public Class dboxImport

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPO.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim sFilePath As String = OpenFileDialog1.FileName

                Using zip As ZipFile = ZipFile.Read(sFilePath)

                    ' Only a zip holding a root entry named db1.mdb replaces anything; otherwise
                    ' the current files stay as they are.
                    If zip.EntryFileNames.Contains("db1.mdb") = True Then
                        Dim path1 As String = RoamingAppData & "\FolderData\Fotot"
                        Dim path2 As String = RoamingAppData & "\FolderData\db1.mdb"
                        ' The backup is unpacked into a folder of its own first, so that one that
                        ' fails to unpack leaves the current files as they are.
                        Dim path3 As String = RoamingAppData & "\FolderData\Import\"
                        If Directory.Exists(path3) Then Directory.Delete(path3, True)
                        zip.ExtractAll(path3)

                        'delete db1.mdb file if exists
                        ' The database goes first: one that is in use stops the import before any
                        ' photo is lost.
                        If System.IO.File.Exists(path2) Then
                            System.IO.File.Delete(path2)
                        End If

                        'delete Fotot folder if exists
                        If Directory.Exists(path1) Then
                            ' Old photos go, so photos missing from the backup do not remain
                            ' beside the restored ones.
                            Directory.Delete(path1, True)
                        End If

                        ' The backup must hold db1.mdb and Fotot at its root; they take the place
                        ' of the old ones.
                        File.Move(path3 & "db1.mdb", path2)
                        If Directory.Exists(path3 & "Fotot") Then Directory.Move(path3 & "Fotot", path1)
                        Directory.Delete(path3, True)
                        MsgBox(import, MsgBoxStyle.Information, "")

                    Else

                        MsgBox(importError, MsgBoxStyle.Information, "")

                    End If

                    ' Runs on both outcomes; the form is closed and shown again, sized to the main
                    ' window. Its MDI parent is set before Show: Mono makes a shown form's window
                    ' anew when it gets an MDI parent, runs its Load again and leaves it restored.
                    My.Forms.frmMbarimAbonimi.Close()
                    My.Forms.frmMbarimAbonimi.MdiParent = My.Forms.MainWindow
                    My.Forms.frmMbarimAbonimi.Width = My.Forms.MainWindow.Width
                    My.Forms.frmMbarimAbonimi.Height = My.Forms.MainWindow.Height
                    My.Forms.frmMbarimAbonimi.Show()

                End Using

            End If
        Catch ex As Exception
            MsgBox(importError & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "")
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnullo.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dboxImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language()


    End Sub
End Class
