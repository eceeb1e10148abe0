Module LibraryPath

    ''' <summary>
    ''' Bare names only, with no path or extension.
    ''' </summary>
    Public Const ARCHIVIO As String = "Archivi"
    Public Const NOME_FILE_DEFAULT_ARCHIVIO As String = "ArchivioDefault"

    ' ----------------------------------------------------
    Public Sub LoadFileHelp()

    End Sub

    ''' <summary>
    ''' Hands a file or an address to the desktop's opener. Mono has no shell opener here: there
    ''' it goes to xdg-open; where xdg-open is missing too, nothing is opened and the program goes on.
    ''' </summary>
    Public Sub ApriConDesktop(ByVal Nome As String)
        Try
            Process.Start(Nome, "open")
        Catch ex As System.ComponentModel.Win32Exception
            Try
                Process.Start("xdg-open", Nome)
            Catch ex2 As System.ComponentModel.Win32Exception
            End Try
        End Try
    End Sub

End Module
