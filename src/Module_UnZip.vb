Imports Ionic.Zip
''' <summary>
''' Extracts FolderData.zip from the application folder into RoamingAppData; any error, including a
''' missing archive, is silently ignored.
''' </summary>
Module Module_UnZip
    Sub unzip()
        Try
            Dim ReadPath As String = My.Application.Info.DirectoryPath
            Dim zipFilePath As String = ReadPath + "\FolderData.zip"
            Using zip2 As ZipFile = ZipFile.Read(zipFilePath)
                zip2.ExtractAll(RoamingAppData, ExtractExistingFileAction.InvokeExtractProgressEvent)
            End Using
        Catch
        End Try

    End Sub

End Module
