''' <summary>
''' Starts the application. Main handles the "VER" command line, records the culture's decimal
''' separator, loads error tables, blocks a second running instance, then shows the splash screen,
''' an optional info dialog and the main form. Init_Bees resets the project data and loads the
''' tables.
''' </summary>
Module MDStartHere

    Public TipoVirgola As String

    Public Sub Main()

        If Command() = "VER" Then
            MsgBox(VER_OUT, MsgBoxStyle.Information)
            End
        End If

        ' Formats 12.34 with two decimals under the current culture; the third character is then
        ' the decimal separator.
        TipoVirgola = String.Format("{0:N2}", 12.34)
        TipoVirgola = Mid(TipoVirgola, 3, 1)

        ' Error tables load before PreviewIstance, whose message comes from MesErr.
        Load_Tabelle_Errore()

        PreviewIstance()

        Application.EnableVisualStyles()


        SplashScreen1.ShowDialog()
        If Not Leggi_Opzione_Contratto() Then InfoUso.ShowDialog()

        With FormMain
            ' The tree manager is bound to FormMain's TreeView1 before the form is shown modally.
            GTree = New LibraryAlbero.GestoreAlbero(.TreeView1)
        End With
        FormMain.ShowDialog()

        End

    End Sub

    Public Sub PreviewIstance()
        Dim myprocess As Process
        ' Any other process named "BEES" ends this instance after a message.
        For Each myprocess In Process.GetProcessesByName("BEES")
            If myprocess.Id <> Process.GetCurrentProcess.Id Then
                MsgBox(MesErr(4), MsgBoxStyle.Information)
                End
            End If
        Next
    End Sub

    Public Sub Init_Bees()
        Command_Valore = Command()
        Clear_ProgettoTemporaneo()
        Clear_STR_DatiE()
        Clear_STR_DatiO()
        Load_Tabelle()
        Load_Tabelle_report()
        StartDbComuni()
    End Sub

End Module
