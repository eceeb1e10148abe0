Module LibraryPath

    ''' <summary>
    ''' Bare names only, with no path or extension.
    ''' </summary>
    Public Const ARCHIVIO As String = "Archivi"
    Public Const NOME_FILE_DEFAULT_ARCHIVIO As String = "ArchivioDefault"

    ' ----------------------------------------------------
    Public Sub LoadFileHelp()

    End Sub

End Module
