' Declares two classes whose only members are empty parameterless constructors.
Imports Ionic.Zip


Class ArchiveItemInfo

    Public Sub New()

    End Sub
End Class

Class ArchiveItemInfoCollection
    Public Sub New()

    End Sub
End Class
