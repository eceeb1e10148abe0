''' <summary>
''' Filters KeyPress events for a TextBox, ComboBox or ListBox so that only a number of the chosen
''' kind can be typed, then clamps and reformats it when Enter is pressed. VerificaDatoNumerico is
''' the public entry. It blocks keys once the text reaches a length limit, lets digit keys through,
''' and hands every other key to one of four handlers picked by TipiNumero. Those handlers send sign
''' keys to the two sign routines, comma and period to the two separator routines, and Enter to
''' Imposta_formato_Intero or Imposta_formato_Single, which clamp through Controllo_Numerico_NP or
''' Controllo_Numerico_P. The separator routines read the shared MDStartHere.TipoVirgola setting,
''' and the routines that receive sender cast it according to tipoOB, so the two must agree.
''' </summary>
Module LibraryCalcoliPanelloNew

    ''' <summary>
    ''' Tells each routine which control class sender must be cast to, and any value other than
    ''' COMBO or LIST is treated as a TextBox. If this value does not match the real control, the
    ''' first CType throws InvalidCastException.
    ''' </summary>
    Enum TipoOggetto As Integer
        [TEXT] = 0
        COMBO = 1
        [LIST] = 2
    End Enum

    ''' <summary>
    ''' Picks the keystroke handler in VerificaDatoNumerico. The Single kinds accept one decimal
    ''' separator and are rewritten by Imposta_formato_Single. The Intero kinds accept none and end
    ''' as N0 whole numbers. The Senza_Segno kinds reject sign keys and raise a negative Minimo to
    ''' 0.
    ''' </summary>
    Enum TipiNumero As Integer
        Single_Con_Segno = 0
        Single_Senza_Segno = 1
        Intero_Con_Segno = 2
        Intero_Senza_Segno = 3
    End Enum

    ''' <summary>
    ''' Procedura per verificare l'inserimento di un valore numerico intero o decimale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <param name="TipoInput">Definire il tipo di valore accettato</param>
    ''' <param name="Minimo">Valore minimo accettato</param>
    ''' <param name="Massimo">Valore massimo accettato</param>
    ''' <param name="Formato">Definisce il formato di visualizzazione del numero: 
    ''' N0,    separatore delle migliaia (.) e 0 cifre dopo la virgola;
    ''' N1,    separatore delle migliaia (.) e 1 cifre dopo la virgola; 
    ''' N2,    separatore delle migliaia (.) e 2 cifre dopo la virgola; 
    ''' N3,    separatore delle migliaia (.) e 3 cifre dopo la virgola; 
    ''' ecc...ecc...ecc fino a N10
    ''' </param>
    ''' <remarks></remarks>
    Public Sub VerificaDatoNumerico(ByVal tipoOB As TipoOggetto, ByRef sender As Object _
                                , ByRef e As KeyPressEventArgs _
                                , Optional ByVal TipoInput As TipiNumero = TipiNumero.Single_Con_Segno _
                                , Optional ByVal Minimo As Double = -9999999999.0 _
                                , Optional ByVal Massimo As Double = 9999999999.0 _
                                , Optional ByVal Formato As String = Nothing)
        Dim limiteLunghezzaNumero As Integer = 0
        ' The length limit is the longer of the two bounds written as plain strings, kept within 6
        ' to 12 characters. With the defaults, -9999999999 gives 11 and 9999999999 gives 10, so
        ' the limit is 11. With Minimo 0 and Massimo 100, the lengths 1 and 3 are raised to 6.
        Dim Minore As String = CType(Minimo, String)
        Dim posizioneCursore As Boolean
        Dim LaunghezzaTesto As Integer
        LaunghezzaTesto = Minore.Length
        Minore = CType(Massimo, String)
        If LaunghezzaTesto < Minore.Length Then LaunghezzaTesto = Minore.Length
        If LaunghezzaTesto < 6 Then LaunghezzaTesto = 6
        If LaunghezzaTesto > 12 Then LaunghezzaTesto = 12
        ' Each branch casts sender as tipoOB says and marks the field as full when its text
        ' already reaches the limit. The count includes group separators and any sign written by
        ' an earlier Enter, so a text such as 1.234.567 counts as 9 characters.
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim PlaceSel1 As ComboBox = CType(sender, ComboBox)
                limiteLunghezzaNumero = PlaceSel1.SelectionStart
                If LaunghezzaTesto <= PlaceSel1.Text.Length Then
                    posizioneCursore = True
                End If
            Case TipoOggetto.LIST
                Dim PlaceSel1 As ListBox = CType(sender, ListBox)
                If LaunghezzaTesto <= PlaceSel1.Text.Length Then
                    posizioneCursore = True
                End If
            Case Else
                Dim PlaceSel1 As TextBox = CType(sender, TextBox)
                limiteLunghezzaNumero = PlaceSel1.SelectionStart
                If LaunghezzaTesto <= PlaceSel1.Text.Length Then
                    posizioneCursore = True
                End If
        End Select

        ' In a full field every key except Backspace (8) and Enter (13) is swallowed, whatever the
        ' caret position or selection. Digits, signs and separators can then no longer be added,
        ' but the value can still be shortened or confirmed.
        If posizioneCursore = True And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Exit Sub
        End If

        ' Keys that IsNumeric accepts, the digits among them, stay unhandled so the control
        ' inserts them at the caret, and no range check is made while typing, only on Enter. Any
        ' other key goes to the handler for TipoInput, and a TipoInput outside the enum swallows
        ' it.
        If Not IsNumeric(e.KeyChar) Then
            Select Case TipoInput
                Case TipiNumero.Single_Con_Segno
                    Single_con_segno(tipoOB, sender, e, Minimo, Massimo, Formato)
                Case TipiNumero.Single_Senza_Segno
                    Single_Senza_segno(tipoOB, sender, e, Minimo, Massimo, Formato)
                Case TipiNumero.Intero_Con_Segno
                    Intero_con_segno(tipoOB, sender, e, Minimo, Massimo)
                Case TipiNumero.Intero_Senza_Segno
                    Intero_Senza_segno(tipoOB, sender, e, Minimo, Massimo)
                Case Else
                    e.Handled = True
            End Select
        End If

    End Sub

#Region "Reparti Selezione"

    ''' <summary>
    ''' Handles non-digit keys for signed decimals. The sign and separator routines decide e.Handled
    ''' themselves, Enter rewrites the value through Imposta_formato_Single, and any key not listed
    ''' is dropped.
    ''' </summary>
    Private Sub Single_con_segno(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As KeyPressEventArgs _
                                    , Optional ByVal Minimo As Double = -9999999999.0 _
                                    , Optional ByVal Massimo As Double = 9999999999.0 _
                                    , Optional ByVal Formato As String = Nothing)
        Dim COMBO1 As ComboBox
        Dim LIST1 As ListBox
        Dim TEXT1 As TextBox
        Select Case tipoOB
            Case TipoOggetto.COMBO
                COMBO1 = CType(sender, ComboBox)
            Case TipoOggetto.LIST
                LIST1 = CType(sender, ListBox)
            Case Else
                TEXT1 = CType(sender, TextBox)
        End Select
        Select Case Asc(e.KeyChar)
            Case 45     '' -
                Inserito_Simbolo_Negativo(tipoOB, sender, e)
            Case 43     '' +
                Inserito_Simbolo_Positivo(tipoOB, sender, e)
            Case 44     '' ,
                Inserita_Una_Virgola(tipoOB, sender, e)

            Case 46     '' .
                Inserito_UN_Punto(tipoOB, sender, e)
            ' Backspace falls through with e.Handled False, so the control deletes as usual.
            Case 8      '' BACK SPACE
            ' Enter leaves e.Handled False after the rewrite here, unlike in Intero_Senza_segno.
            Case 13     '' INVIO
                Imposta_formato_Single(tipoOB, sender, Formato, Minimo, Massimo)

            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same steps as Single_con_segno without the sign keys, which fall into Case Else and are
    ''' dropped.
    ''' </summary>
    Private Sub Single_Senza_segno(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As KeyPressEventArgs _
                                   , Optional ByVal Minimo As Double = 0 _
                                   , Optional ByVal Massimo As Double = 9999999999.0 _
                                   , Optional ByVal Formato As String = Nothing)
        ' A negative Minimo is raised to 0 before it reaches Imposta_formato_Single. So a text
        ' that already starts with a minus, such as -5, is clamped to 0 by Controllo_Numerico_NP
        ' on Enter.
        If Minimo < 0 Then Minimo = 0

        Dim COMBO1 As ComboBox
        Dim LIST1 As ListBox
        Dim TEXT1 As TextBox
        Select Case tipoOB
            Case TipoOggetto.COMBO
                COMBO1 = CType(sender, ComboBox)
            Case TipoOggetto.LIST
                LIST1 = CType(sender, ListBox)
            Case Else
                TEXT1 = CType(sender, TextBox)
        End Select
        Select Case Asc(e.KeyChar)
            Case 44     '' ,
                Inserita_Una_Virgola(tipoOB, sender, e)
            Case 46     '' .
                Inserito_UN_Punto(tipoOB, sender, e)

            Case 8      '' BACK SPACE
            Case 13     '' INVIO
                Imposta_formato_Single(tipoOB, sender, Formato, Minimo, Massimo)

            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Signed whole numbers: comma and period fall into Case Else, so no decimal separator can be
    ''' typed, and Enter rounds and clamps through Imposta_formato_Intero.
    ''' </summary>
    Private Sub Intero_con_segno(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As KeyPressEventArgs _
                                    , Optional ByVal Minimo As Double = -9999999999.0 _
                                    , Optional ByVal Massimo As Double = 9999999999.0)
        Dim COMBO1 As ComboBox
        Dim LIST1 As ListBox
        Dim TEXT1 As TextBox
        Select Case tipoOB
            Case TipoOggetto.COMBO
                COMBO1 = CType(sender, ComboBox)
            Case TipoOggetto.LIST
                LIST1 = CType(sender, ListBox)
            Case Else
                TEXT1 = CType(sender, TextBox)
        End Select
        Select Case Asc(e.KeyChar)
            Case 45     '' -
                Inserito_Simbolo_Negativo(tipoOB, sender, e)
            Case 43     '' +
                Inserito_Simbolo_Positivo(tipoOB, sender, e)
            Case 8      '' BACK SPACE
            Case 13     '' INVIO
                Imposta_formato_Intero(tipoOB, sender, Minimo, Massimo)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Unsigned whole numbers accept only the digits let through by VerificaDatoNumerico, plus
    ''' Backspace and Enter; signs and separators are dropped.
    ''' </summary>
    Private Sub Intero_Senza_segno(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As KeyPressEventArgs _
                                   , Optional ByVal Minimo As Double = 0 _
                                   , Optional ByVal Massimo As Double = 9999999999.0)
        ' A negative Minimo becomes 0, so Controllo_Numerico_NP in Imposta_formato_Intero turns
        ' any negative text into 0.
        If Minimo < 0 Then Minimo = 0

        Dim COMBO1 As ComboBox
        Dim LIST1 As ListBox
        Dim TEXT1 As TextBox
        Select Case tipoOB
            Case TipoOggetto.COMBO
                COMBO1 = CType(sender, ComboBox)
            Case TipoOggetto.LIST
                LIST1 = CType(sender, ListBox)
            Case Else
                TEXT1 = CType(sender, TextBox)
        End Select
        Select Case Asc(e.KeyChar)
            Case 8      '' BACK SPACE
            Case 13     '' INVIO
                Imposta_formato_Intero(tipoOB, sender, Minimo, Massimo)
                ' Here Enter is marked handled, so the Enter character does not reach the control
                ' after the rewrite.
                e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Makes the value negative wherever the caret is. If the text has no minus (InStr returns 0),
    ''' one is put in front and the caret moves to the end; if it already has one, nothing changes.
    ''' The typed '-' is always marked handled, so it never lands at the caret. Example: 12,5
    ''' becomes -12,5, and a second '-' leaves it as is.
    ''' </summary>
    Private Sub Inserito_Simbolo_Negativo(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        Dim TESTO1 As String
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                If InStr(COMBO1.Text, "-") < 1 Then
                    TESTO1 = "-" & COMBO1.Text
                    COMBO1.Text = ""
                    COMBO1.Text = TESTO1
                    COMBO1.SelectionStart = Len(TESTO1)
                End If
            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                If InStr(LIST1.Text, "-") < 1 Then
                    TESTO1 = "-" & LIST1.Text
                    LIST1.Text = ""
                    LIST1.Text = TESTO1
                End If
            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                If InStr(TEXT1.Text, "-") < 1 Then
                    TESTO1 = "-" & TEXT1.Text
                    TEXT1.Text = ""
                    TEXT1.Text = TESTO1
                    TEXT1.SelectionStart = Len(TESTO1)
                End If
        End Select
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Removes the negative sign. When the text contains a minus anywhere, its first character is
    ''' dropped, relying on Inserito_Simbolo_Negativo having put the minus at position 1. Example:
    ''' -12,5 becomes 12,5, a lone - becomes empty, and 12,5 stays unchanged. The '+' itself is
    ''' always swallowed, so no plus sign ever appears in the text.
    ''' </summary>
    Private Sub Inserito_Simbolo_Positivo(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        Dim Positivo As Integer
        Dim TESTO1 As String
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                Positivo = InStr(COMBO1.Text, "-")
                If Positivo > 0 Then
                    TESTO1 = ""
                    ' Mid is 1-based, so starting at 2 for Len-1 characters keeps everything after
                    ' the first character. A one-character text skips this and becomes the empty
                    ' string.
                    If Len(COMBO1.Text) > 1 Then
                        TESTO1 = Mid(COMBO1.Text, 2, Len(COMBO1.Text) - 1)
                    End If
                    COMBO1.Text = ""
                    COMBO1.Text = TESTO1
                    COMBO1.SelectionStart = Len(TESTO1)
                End If
            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                Positivo = InStr(LIST1.Text, "-")
                If Positivo > 0 Then
                    TESTO1 = ""
                    If Len(LIST1.Text) > 1 Then
                        TESTO1 = Mid(LIST1.Text, 2, Len(LIST1.Text) - 1)
                    End If
                    LIST1.Text = ""
                    LIST1.Text = TESTO1
                End If
            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                Positivo = InStr(TEXT1.Text, "-")
                If Positivo > 0 Then
                    TESTO1 = ""
                    If Len(TEXT1.Text) > 1 Then
                        TESTO1 = Mid(TEXT1.Text, 2, Len(TEXT1.Text) - 1)
                    End If
                    TEXT1.Text = ""
                    TEXT1.Text = TESTO1
                    TEXT1.SelectionStart = Len(TESTO1)
                End If
        End Select

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Handles the comma key according to MDStartHere.TipoVirgola. With '.' as separator, the comma
    ''' becomes a '.' appended at the end of the text, not at the caret, unless a '.' is already
    ''' there, in which case the key is just dropped; for example 12 becomes 12. and the caret goes
    ''' to the end. With ',' the key is dropped only if a comma is already present; otherwise
    ''' e.Handled stays False and the control inserts the comma at the caret. With any other
    ''' TipoVirgola value the comma passes through unchanged.
    ''' </summary>
    Private Sub Inserita_Una_Virgola(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        Dim TESTO1 As String
        '' verifico il tipo di virgola impostato
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                If MDStartHere.TipoVirgola = "." Then
                    If InStr(COMBO1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = COMBO1.Text & "."
                    COMBO1.Text = ""
                    COMBO1.Text = TESTO1
                    COMBO1.SelectionStart = Len(TESTO1)
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "," Then
                    If InStr(COMBO1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                If MDStartHere.TipoVirgola = "." Then
                    If InStr(LIST1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = LIST1.Text & "."
                    LIST1.Text = ""
                    LIST1.Text = TESTO1
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "," Then
                    If InStr(LIST1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                If MDStartHere.TipoVirgola = "." Then
                    If InStr(TEXT1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = TEXT1.Text & "."
                    TEXT1.Text = ""
                    TEXT1.Text = TESTO1
                    TEXT1.SelectionStart = Len(TESTO1)
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "," Then
                    If InStr(TEXT1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Mirror of Inserita_Una_Virgola for the period key. With ',' as separator the period becomes
    ''' a ',' appended at the end; with '.' the control inserts it only if no '.' is there yet.
    ''' Together the two routines let either key type the configured separator at most once. Example
    ''' with ',' set: typing 3, then the period, then 5 gives 3,5.
    ''' </summary>
    Private Sub Inserito_UN_Punto(ByVal tipoOB As TipoOggetto, ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs)
        Dim TESTO1 As String
        '' verifico il tipo di virgola impostato
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                If MDStartHere.TipoVirgola = "," Then
                    If InStr(COMBO1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = COMBO1.Text & ","
                    COMBO1.Text = ""
                    COMBO1.Text = TESTO1
                    COMBO1.SelectionStart = Len(TESTO1)
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "." Then
                    If InStr(COMBO1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                If MDStartHere.TipoVirgola = "," Then
                    If InStr(LIST1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = LIST1.Text & ","
                    LIST1.Text = ""
                    LIST1.Text = TESTO1
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "." Then
                    If InStr(LIST1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                If MDStartHere.TipoVirgola = "," Then
                    If InStr(TEXT1.Text, ",") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    TESTO1 = TEXT1.Text & ","
                    TEXT1.Text = ""
                    TEXT1.Text = TESTO1
                    TEXT1.SelectionStart = Len(TESTO1)
                    e.Handled = True
                ElseIf MDStartHere.TipoVirgola = "." Then
                    If InStr(TEXT1.Text, ".") > 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Clamps Controllo in place into Minimo to Massimo, and the Double.MinValue and
    ''' Double.MaxValue defaults mean no bound on that side. The upper bound is applied last, so if
    ''' Minimo exceeds Massimo the result is always Massimo. Example: -15 with Minimo -10 becomes
    ''' -10, and 250 with Massimo 100 becomes 100.
    ''' </summary>
    Private Sub Controllo_Numerico_NP(ByRef Controllo As Double _
                                      , Optional ByVal Minimo As Double = Double.MinValue _
                                      , Optional ByVal Massimo As Double = Double.MaxValue)
        If Not Minimo = Double.MinValue Then
            If Controllo < Minimo Then Controllo = Minimo
        End If

        If Not Massimo = Double.MaxValue Then
            If Controllo > Massimo Then Controllo = Massimo
        End If
    End Sub

    ''' <summary>
    ''' Clamps Controllo in place for non-negative values. Anything below 0 first becomes 0, then a
    ''' nonzero Minimo raises it and a Massimo other than Double.MaxValue caps it. Example: 2 with
    ''' Minimo 5 becomes 5. Imposta_formato_Single calls this only for values of 0 or more, so the
    ''' first step never changes a value passed from there.
    ''' </summary>
    Private Sub Controllo_Numerico_P(ByRef Controllo As Double _
                                      , Optional ByVal Minimo As Double = 0 _
                                      , Optional ByVal Massimo As Double = Double.MaxValue)
        If Controllo < 0 Then Controllo = 0
        If Not Minimo = 0 Then
            If Controllo < Minimo Then Controllo = Minimo
        End If

        If Not Massimo = Double.MaxValue Then
            If Controllo > Massimo Then Controllo = Massimo
        End If
    End Sub

    ''' <summary>
    ''' Runs on Enter for the Intero kinds. It converts the text to Double, clamps it with
    ''' Controllo_Numerico_NP and writes it back with {0:N0}, which rounds to a whole number and
    ''' adds the culture's group separators. Example: a value of 12345.6 with Massimo 10000 becomes
    ''' 10000 and is shown grouped, and 7.6 is shown as 8.
    ''' </summary>
    Private Sub Imposta_formato_Intero(ByVal tipoOB As TipoOggetto, ByRef sender As Object _
                                   , Optional ByVal Minimo As Double = Double.MinValue _
                                   , Optional ByVal Massimo As Double = Double.MaxValue)
        ' An empty field, or one holding only a sign or a separator, counts as 0, as when the
        ' panels are read.
        If Not IsNumeric(sender.Text) Then sender.Text = String.Format(Mes(412), 0)
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                Dim NumeroControllo As Double = CType(COMBO1.Text, Double)
                Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                COMBO1.Text = String.Format("{0:N0}", NumeroControllo)
                ' Putting the caret at the end makes later digit and separator keys append after
                ' the rewritten text. The ListBox branch has no caret to move.
                COMBO1.SelectionStart = COMBO1.Text.Length

            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                Dim NumeroControllo As Double = CType(LIST1.Text, Double)
                Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                LIST1.Text = String.Format("{0:N0}", NumeroControllo)

            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                Dim NumeroControllo As Double = CType(TEXT1.Text, Double)
                Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                TEXT1.Text = String.Format("{0:N0}", NumeroControllo)
                TEXT1.SelectionStart = TEXT1.Text.Length
        End Select
    End Sub

    ''' <summary>
    ''' On Enter, parses, clamps and rewrites a decimal value in Formato, falling back to N2. Text
    ''' that is not a number counts as 0, as in Imposta_formato_Intero.
    ''' </summary>
    Private Sub Imposta_formato_Single(ByVal tipoOB As TipoOggetto, ByRef sender As Object _
                                   , Optional ByVal Formato As String = Nothing _
                                   , Optional ByVal Minimo As Double = Double.MinValue _
                                   , Optional ByVal Massimo As Double = Double.MaxValue)
        If Not IsNumeric(sender.Text) Then sender.Text = String.Format(Mes(412), 0)
        Select Case tipoOB
            Case TipoOggetto.COMBO
                Dim COMBO1 As ComboBox = CType(sender, ComboBox)
                Dim NumeroControllo As Double = CType(COMBO1.Text, Double)
                ' Negative values are clamped with Controllo_Numerico_NP and the others with
                ' Controllo_Numerico_P, so a non-negative entry never ends below 0 even when
                ' Minimo is negative. Example: -3 with Minimo 10 becomes 10, and 2 with Minimo -10
                ' stays 2.
                If NumeroControllo < 0 Then
                    Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                Else
                    Controllo_Numerico_P(NumeroControllo, Minimo, Massimo)
                End If

                ' Formato is compared with the full composite strings {0:N0} to {0:N10}. A bare
                ' N2, as written in VerificaDatoNumerico's remarks, does not match, so it falls
                ' back like Nothing. Example: 3.14159 with {0:N3} is shown as 3.142 with the
                ' culture's decimal separator.
                If Not Formato Is Nothing Then
                    If Formato = "{0:N0}" Or Formato = "{0:N1}" Or Formato = "{0:N2}" Or Formato = "{0:N3}" Or Formato = "{0:N4}" Or Formato = "{0:N5}" Or Formato = "{0:N6}" Or Formato = "{0:N7}" Or Formato = "{0:N8}" Or Formato = "{0:N9}" Or Formato = "{0:N10}" Then
                        Try
                            COMBO1.Text = String.Format(Formato, NumeroControllo)
                        Catch ex As Exception
                            COMBO1.Text = String.Format("{0:N2}", NumeroControllo)
                        End Try
                    Else
                        COMBO1.Text = String.Format("{0:N2}", NumeroControllo)
                    End If
                Else
                    COMBO1.Text = String.Format("{0:N2}", NumeroControllo)
                End If
                COMBO1.SelectionStart = COMBO1.Text.Length

            ' The ListBox branch repeats the same clamp and format steps but moves no caret.
            Case TipoOggetto.LIST
                Dim LIST1 As ListBox = CType(sender, ListBox)
                Dim NumeroControllo As Double = CType(LIST1.Text, Double)
                If NumeroControllo < 0 Then
                    Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                Else
                    Controllo_Numerico_P(NumeroControllo, Minimo, Massimo)
                End If
                If Not Formato Is Nothing Then
                    If Formato = "{0:N0}" Or Formato = "{0:N1}" Or Formato = "{0:N2}" Or Formato = "{0:N3}" Or Formato = "{0:N4}" Or Formato = "{0:N5}" Or Formato = "{0:N6}" Or Formato = "{0:N7}" Or Formato = "{0:N8}" Or Formato = "{0:N9}" Or Formato = "{0:N10}" Then
                        Try
                            LIST1.Text = String.Format(Formato, NumeroControllo)
                        Catch ex As Exception
                            LIST1.Text = String.Format("{0:N2}", NumeroControllo)
                        End Try
                    Else
                        LIST1.Text = String.Format("{0:N2}", NumeroControllo)
                    End If
                Else
                    LIST1.Text = String.Format("{0:N2}", NumeroControllo)
                End If

            ' The TextBox branch matches the ComboBox one, caret move included.
            Case Else
                Dim TEXT1 As TextBox = CType(sender, TextBox)
                Dim NumeroControllo As Double = CType(TEXT1.Text, Double)
                If NumeroControllo < 0 Then
                    Controllo_Numerico_NP(NumeroControllo, Minimo, Massimo)
                Else
                    Controllo_Numerico_P(NumeroControllo, Minimo, Massimo)
                End If
                If Not Formato Is Nothing Then
                    If Formato = "{0:N0}" Or Formato = "{0:N1}" Or Formato = "{0:N2}" Or Formato = "{0:N3}" Or Formato = "{0:N4}" Or Formato = "{0:N5}" Or Formato = "{0:N6}" Or Formato = "{0:N7}" Or Formato = "{0:N8}" Or Formato = "{0:N9}" Or Formato = "{0:N10}" Then
                        Try
                            TEXT1.Text = String.Format(Formato, NumeroControllo)
                        Catch ex As Exception
                            TEXT1.Text = String.Format("{0:N2}", NumeroControllo)
                        End Try
                    Else
                        TEXT1.Text = String.Format("{0:N2}", NumeroControllo)
                    End If
                Else
                    TEXT1.Text = String.Format("{0:N2}", NumeroControllo)
                End If
                TEXT1.SelectionStart = TEXT1.Text.Length
        End Select
    End Sub

#End Region

End Module
