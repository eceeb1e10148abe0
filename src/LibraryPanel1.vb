''' <summary>
''' Builds the zone-data panel of FormMain and moves zone values between its controls and an EZona
''' object. Load_In_Name_Panel1 sets captions from Mes, fills the combo lists and writes zero
''' defaults. Set_Data_To_Panel1 and Get_Data_from_Panel1 then copy values from a zone to the
''' controls and back. The Gestione_* and CHK_* handlers recompute dependent fields when a combo or
''' check box changes, using the module-level lookup tables. Each table is indexed by a combo's
''' SelectedIndex, so the order of the combo items and the order of the table entries must stay
''' aligned.
''' </summary>
Module LibraryPanel1

    '*********************************
    '*
    '*               P A N E L 1
    '*
    '*********************************

    '************************************************************
    '* Lunghezza massima del nome della Zone.
    '* Viene utilizzata per definire il campo
    '*                 VERIFICATO
    '************************************************************
    Private Const LUNGHEZZA_NOME_ZONA = 50
    ''' <summary>
    ''' Used as the MaxLength of the numeric text boxes on the zone input tab. The ventilation text
    ''' boxes are given no limit in this module.
    ''' </summary>
    Private Const LUNGHEZZA_DATI_NUMERO_ZONA = 10


    '************************************************************
    '* Vettori istanziati all'avvio di programma
    '* (Dichiarati con scope globale, per poter essere acceduti
    '* da funzioni esterne al modo 'LibraryPanel1.vb' )
    '*
    '* Vett_Occupanti
    '*      Viene utilizzata per definire i seguenti campi
    '*                 VERIFICATO
    '*      Questo vettore viene utilizzato in abbinata all'elenco
    '*      delle attività occupative riportate nella combo-box
    '*      attavita Occupative all'interno del FormPanel1
    '*      In particolare ad ogni voce elencata nella Combo-Box
    '*      corrisponde un'ppoprtuno valore in termini di W/m2 che
    '*      corrisponde al numero di occupanti.
    '*      ATTENZIONE: l'ordine in cui compaiono i valori del
    '*      vettore è fondamentale rispetto a quello con cui vengono
    '*      esposte all'interfaccia utente
    '*
    '*
    '* Vett_Apparati
    '*      Viene utilizzata per definire il seguente Item
    '*                 VERIFICATO
    '*      Questo vettore viene utilizzato in abbinata all'elenco
    '*      delle attività occupative riportate nella combo-box
    '*      attavita Occupative all'interno del FormPanel1
    '*      In particolare ad ogni voce elencata nella Combo-Box
    '*      corrisponde un'ppoprtuno valore in termini di W/m2
    '*      corrispondente all'attività dissipativa dell'utente.
    '*      ATTENZIONE: l'ordine in cui compaiono i valori del
    '*      vettore è fondamentale rispetto a quello con cui vengono
    '*      esposte all'interfaccia utente
    '*
    '************************************************************
    Public Vett_Occupanti() As Double = {0.0, 0.9, 0.3}
    ''' <summary>
    ''' Get_Ventilazione_Dati_Zona indexes both tables by the combo's SelectedIndex.
    ''' Set_Ventilazione_Dati_Zona maps a stored value back to an item with Array.IndexOf, so within
    ''' each table the values must stay distinct for that reverse lookup to find a single item.
    ''' </summary>
    Public Vett_Apparati() As Double = {0.0, 0.74, 0.31}

    ''' <summary>
    ''' Has one column for each of the 19 ComboBox20 items. Row 0 is an additive offset and row 1 a
    ''' multiplier, both applied to the external design temperature in
    ''' Gestione_Locali_a_Temperatura. Columns 0 and 3 are zero because those items are handled
    ''' separately there.
    ''' </summary>
    Private Vettrore_temperature(,) As Double = {{0, -2, 5, 0, -2, 0, 0, 5, 7, 10, 10, 12, 2, 7, 5, 2, 7, -2, 2}, {0, 0.9, 0.6, 0, 0.9, 0.8, 0.8, 0.6, 0.5, 0.4, 0.4, 0.3, 0.7, 0.5, 0.6, 0.7, 0.5, 0.9, 0.7}}

    ''' <summary>
    ''' Indexed as (ComboBox34.SelectedIndex, ComboBox45.SelectedIndex), so there are 3 rows and 9
    ''' columns. Gestione_Locali_Permeabilita writes the chosen entry into the night air-change box
    ''' TextBox55.
    ''' </summary>
    Private Permeabilita(,) As Double = {{1.2, 0.7, 0.5, 1, 0.6, 0.5, 1.5, 0.8, 0.5}, {0.9, 0.6, 0.5, 0.7, 0.5, 0.5, 1.1, 0.6, 0.5}, {0.6, 0.5, 0.5, 0.5, 0.5, 0.5, 0.7, 0.5, 0.5}}

    ''' <summary>
    ''' Has one entry per ComboBox11 item, six in all. Items 1 to 4 take their capacity from this
    ''' table. Items 0 and 5 map to 0, which leaves the value to come from stored data or from the
    ''' user.
    ''' </summary>
    Private TipologiaCostruttiva() As Double = {0, 290, 240, 130, 70, 0}

    '-----------------------------------------------------------
    '    Dati precaricati dai form
    '-----------------------------------------------------------

    Public Sub Load_In_Name_Panel1(ByVal MyFr As FormMain)
        ' Load_Ventilazione_Dati_Zona ends by calling CHK_Apporti_Interni, so that call sees the
        ' CheckBox9 state set just before it.
        Load_Input_Dati_Zona(MyFr)
        Load_Ventilazione_Dati_Zona(MyFr)
        Load_Output_Dati_Zona(MyFr)
    End Sub

    Private Sub Load_Input_Dati_Zona(ByVal MyFr As FormMain)
        Dim Indice As Integer


        MyFr.TabPage13.Text = Mes(487) 'INPUT DATI ZONA
        MyFr.GroupBox2.Text = Mes(140) ' Input dati zona
        MyFr.GroupBox55.Text = Mes(142)   ' Numero di divisori al contono
        ' Shows the count of divisors. It is kept read-only because Set_Input_Dati_Zona derives it
        ' from the zone's VettoreDivisori and does not take it from the user.
        MyFr.TextBox4.Text = "0"
        MyFr.TextBox4.ReadOnly = True
        PosizionaElemento(0, 0, 1, MyFr.GroupBox55, 1)

        MyFr.GroupBox45.Text = Mes(143)   'nome
        MyFr.TextBox1.Text = ""
        MyFr.TextBox1.MaxLength = LUNGHEZZA_NOME_ZONA
        PosizionaElemento(0, 1, 3, MyFr.GroupBox45, 1)

        MyFr.CheckBox8.Text = Mes(153) & vbLf & Mes(154)     ' Zona Climatizzata
        ' A new zone starts as air-conditioned. Get_Input_Dati_Zona turns this state into
        ' IZona.tipo = 1.
        MyFr.CheckBox8.CheckState = CheckState.Checked
        PosizionaControllo_A(0, 1, MyFr.CheckBox8)


        MyFr.GroupBox74.Text = Mes(951) 'Indicare un tipo di pavimento o la capacita termica
        PosizionaElemento(1, 1, 2, MyFr.GroupBox74, 1)
        MyFr.ComboBox11.Items.Clear()

        ' Loads six items, Mes(952) to Mes(957), which must match the six entries of
        ' TipologiaCostruttiva.
        For Indice = 0 To 5
            MyFr.ComboBox11.Items.Add(Mes(952 + Indice))
        Next
        MyFr.ComboBox11.SelectedIndex = 0


        MyFr.GroupBox185.Text = Mes(156) 'Capacita termica interna
        PosizionaElemento(1, 3, 1, MyFr.GroupBox185, 1)
        ' Mes(412) serves as the format string for every numeric field in this module. Fields
        ' start at zero formatted with it, and values read back are formatted with it again.
        MyFr.TextBox139.Text = String.Format(Mes(412), 0)
        MyFr.TextBox139.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label133.Text = Mes(900)

        MyFr.GroupBox4.Text = Mes(147)    ' superficie calpestabile
        MyFr.TextBox3.Text = String.Format(Mes(412), 0)
        MyFr.TextBox3.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label2.Text = Mes(134)
        PosizionaElemento(2, 0, 1, MyFr.GroupBox4, 1)

        MyFr.GroupBox6.Text = Mes(146)    ' Altezza media
        MyFr.TextBox5.Text = String.Format(Mes(412), 0)
        MyFr.TextBox5.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label4.Text = Mes(136)
        PosizionaElemento(2, 1, 1, MyFr.GroupBox6, 1)

        MyFr.GroupBox180.Text = Mes(721) 'volume
        MyFr.TextBox117.Text = String.Format(Mes(412), 0)
        MyFr.TextBox117.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label129.Text = Mes(112)
        PosizionaElemento(2, 2, 1, MyFr.GroupBox180, 1)

        MyFr.GroupBox184.Text = Mes(155)   ' Zona di Riferimento per la descrizione del tipo di stagionalità
        MyFr.ComboBox20.Items.Clear()
        ' Loads 19 items, Mes(859) to Mes(877), one for each column of Vettrore_temperature.
        For Indice = 0 To 18
            MyFr.ComboBox20.Items.Add(Mes(859 + Indice))
        Next
        ' Items.Clear leaves the combo with no selection (-1). Reselecting item 0 prevents later
        ' table lookups from receiving a negative index.
        MyFr.ComboBox20.SelectedIndex = 0 ' deve essere azzerato qui
        PosizionaElemento(3, 0, 4, MyFr.GroupBox184, 1)


        MyFr.GroupBox3.Text = Mes(144)    'temperatura di progetto invernale
        MyFr.TextBox2.Text = String.Format(Mes(412), 0)
        MyFr.TextBox2.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label1.Text = Mes(135)
        PosizionaElemento(5, 0, 1, MyFr.GroupBox3, 1)

        MyFr.GroupBox11.Text = Mes(145)  ' temperatura di progetto estivo
        MyFr.TextBox66.Text = String.Format(Mes(412), 0)
        MyFr.TextBox66.MaxLength = LUNGHEZZA_DATI_NUMERO_ZONA
        MyFr.Label8.Text = Mes(135)
        PosizionaElemento(5, 1, 1, MyFr.GroupBox11, 1)

        PosizionaBottone_POL_P1(8, 5, MyFr.Button4)
        PosizionaBottone_POL_P1(8, 6, MyFr.Button7)


    End Sub


    Private Sub Load_Ventilazione_Dati_Zona(ByVal MyFr As FormMain)
        Dim Indice As Integer

        '------------------------------
        ' DATI DI VENTILAZIONE E RICAMBI ARIA
        '------------------------------
        MyFr.TabPage7.Text = Mes(488)   ' Dati di ricambio aria
        MyFr.GroupBox5.Text = Mes(148) ' dati di ricambio aria e ventilazione

        MyFr.GroupBox188.Text = Mes(879)
        MyFr.ComboBox45.Items.Clear()
        ' Loads 10 items, but Permeabilita has only 9 columns. Gestione_Locali_Permeabilita
        ' therefore skips the last item (index 9) and leaves TextBox55 as the user typed it.
        For Indice = 0 To 9
            MyFr.ComboBox45.Items.Add(Mes(880 + Indice))
        Next
        MyFr.ComboBox45.SelectedIndex = 1
        PosizionaElemento(0, 0, 3, MyFr.GroupBox188, 1)

        MyFr.GroupBox153.Text = Mes(149)  'RICAMBIO ARIA NOTTURNO
        MyFr.TextBox55.Text = String.Format(Mes(412), 0)
        MyFr.Label3.Text = Mes(105)
        PosizionaElemento(0, 3, 1, MyFr.GroupBox153, 1)

        MyFr.GroupBox155.Text = Mes(150)    'RICAMBIO ARIA FESTIVO
        MyFr.TextBox118.Text = String.Format(Mes(412), 0)
        MyFr.Label5.Text = Mes(109)
        PosizionaElemento(1, 0, 1, MyFr.GroupBox155, 1)

        MyFr.GroupBox156.Text = Mes(151)    'DURATA DEL RICAMBIO GIORNALIERO
        MyFr.TextBox119.Text = String.Format(Mes(412), 0)
        MyFr.Label9.Text = Mes(114)
        PosizionaElemento(1, 1, 1, MyFr.GroupBox156, 1)

        MyFr.GroupBox157.Text = Mes(152)     'TEMPERATURA DEL RICAMBIO NOTTURNO
        MyFr.TextBox120.Text = String.Format(Mes(412), 0)
        MyFr.Label10.Text = Mes(135)
        PosizionaElemento(1, 2, 1, MyFr.GroupBox157, 1)

        '----------------------------------------------------
        'Occupanti e Apparamenti
        '----------------------------------------------------

        MyFr.GroupBox76.Text = Mes(480)   ' Apporti Interni                ' Gruppo di opzioni Occupanti e Apparati

        'pannello D

        MyFr.GroupBox152.Text = Mes(481)    ' Apporti da occupanti
        ' Only the display text is set here. Get_Ventilazione_Dati_Zona reads SelectedIndex of
        ' ComboBox7 and ComboBox43, not their text.
        MyFr.ComboBox7.Text = String.Format(Mes(412), 0)
        MyFr.Label110.Text = Mes(130)                     ' W/m2
        PosizionaElemento(0, 1, 1, MyFr.GroupBox152, 1)

        MyFr.GroupBox151.Text = Mes(482)  ' apporti da apparati
        MyFr.ComboBox43.Text = String.Format(Mes(412), 0)
        MyFr.Label108.Text = Mes(130)                       ' W/m2
        PosizionaElemento(0, 2, 1, MyFr.GroupBox151, 1)

        MyFr.GroupBox163.Text = Mes(483)   ' Potenza elettrica apparecchi di illuminazione
        MyFr.TextBox130.Text = String.Format(Mes(412), 0)
        MyFr.Label118.Text = Mes(130)                       ' W/m2
        PosizionaElemento(1, 0, 1, MyFr.GroupBox163, 1)


        MyFr.GroupBox164.Text = Mes(486)  'Sistemi interni di apporto termico
        MyFr.TextBox69.Text = String.Format(Mes(412), 0)
        MyFr.Label120.Text = Mes(130)
        PosizionaElemento(1, 1, 1, MyFr.GroupBox164, 1)

        MyFr.GroupBox162.Text = Mes(484)   ' PERDITA TERMICA CONDUTTURE
        MyFr.TextBox68.Text = String.Format(Mes(412), 0)
        MyFr.Label116.Text = Mes(108)
        PosizionaElemento(1, 2, 1, MyFr.GroupBox162, 1)

        MyFr.GroupBox150.Text = Mes(485)   ' lughezza delle condutture
        MyFr.TextBox71.Text = String.Format(Mes(412), 0)
        MyFr.Label112.Text = Mes(136)
        PosizionaElemento(1, 3, 1, MyFr.GroupBox150, 1)

        MyFr.GroupBox177.Text = Mes(489)  'Apporti interni totali
        MyFr.TextBox99.Text = String.Format(Mes(412), 0)
        MyFr.Label101.Text = Mes(130)
        PosizionaElemento(2, 3, 1, MyFr.GroupBox177, 1)

        MyFr.CheckBox9.CheckState = CheckState.Unchecked
        PosizionaControllo_A(0, 0, MyFr.CheckBox9)



        ' CheckBox9 has just been set to Unchecked, so this call leaves only the total TextBox99
        ' enabled. The detailed internal-gain fields stay disabled.
        Call CHK_Apporti_Interni(MyFr)


        MyFr.CheckBox9.Text = Mes(501) & vbLf & Mes(502) 'CONOSCO I VALORI SINGOLI
    End Sub

    Private Sub Load_Output_Dati_Zona(ByVal MyFr As FormMain)
        MyFr.GroupBox7.Text = Mes(169)  'Dati dl progetto 
        ' Set_Output_Dati_Zona later fills the same DataGridView2 from a loaded zone.
        Compila_Grilgia_Risultati_ZONA_INIT(MyFr.DataGridView2, Nothing)
    End Sub


    '-----------------------------------------------------------
    '    Recupero dati precaricati dai form
    '-----------------------------------------------------------
    Public Sub Get_Data_from_Panel1(ByVal MyFr As FormMain, ByRef myZona As EZona)

        ' Recupera I dati Inseriti dall'utente
        Call Get_Input_Dati_Zona(MyFr, myZona)
        ' Reads only the input and ventilation tabs. The results grid is written by
        ' Set_Data_To_Panel1 but is never read back.
        Call Get_Ventilazione_Dati_Zona(MyFr, myZona)
    End Sub

    Public Sub Set_Data_To_Panel1(ByVal MyFr As FormMain, ByVal myZona As EZona)
        Call Set_Input_Dati_Zona(MyFr, myZona)
        Call Set_Ventilazione_Dati_Zona(MyFr, myZona)
        ' Differs from the Get path in that it also refreshes the results grid from the zone.
        Call Set_Output_Dati_Zona(MyFr, myZona)
    End Sub

    Private Sub Get_Input_Dati_Zona(ByVal MyFr As FormMain, ByRef myZona As EZona)
        ' This is the only default written with Mes(410) instead of Mes(412). TextBox4 is not
        ' copied into the zone here.
        If MyFr.TextBox4.Text = "" Then MyFr.TextBox4.Text = String.Format(Mes(410), 0)
        myZona.NomeZona = MyFr.TextBox1.Text
        If MyFr.CheckBox8.CheckState = CheckState.Checked Then
            myZona.IZona.tipo = 1
        Else
            ' Any state other than Checked, Indeterminate included, is forced back to Unchecked so
            ' that the box matches tipo = 0.
            MyFr.CheckBox8.CheckState = CheckState.Unchecked
            myZona.IZona.tipo = 0
        End If

        If MyFr.TextBox3.Text = "" Then MyFr.TextBox3.Text = String.Format(Mes(412), 0)
        ' An empty box is replaced first, so CDbl always receives text. Non-numeric text still
        ' makes CDbl throw. The value is reformatted with Mes(412) before it is assigned.
        myZona.IZona.sup_calpestabile = String.Format(Mes(412), CDbl(MyFr.TextBox3.Text))

        If MyFr.TextBox5.Text = "" Then MyFr.TextBox5.Text = String.Format(Mes(412), 0)
        myZona.IZona.AltezzaMedia = String.Format(Mes(412), CDbl(MyFr.TextBox5.Text))

        If MyFr.TextBox117.Text = "" Then MyFr.TextBox117.Text = String.Format(Mes(412), 0)
        myZona.IZona.Volume = String.Format(Mes(412), CDbl(MyFr.TextBox117.Text))

        ' Stores the position of the ComboBox20 item, not its text. Set_Input_Dati_Zona restores
        ' it by index.
        myZona.IZona.Tipoclima_LocalePredefinito = MyFr.ComboBox20.SelectedIndex
        ' Unlocked before the Select. Cases 0 to 4 lock it again, and case 5 leaves it editable
        ' for a value typed by the user.
        MyFr.TextBox139.ReadOnly = False

        myZona.Indice_Capacita_Termica = MyFr.ComboBox11.SelectedIndex
        Select Case MyFr.ComboBox11.SelectedIndex
            Case 0
                If MyFr.TextBox139.Text = "" Then MyFr.TextBox139.Text = String.Format(Mes(412), 0)
                myZona.IZona.Capacita_Termica = String.Format(Mes(412), CDbl(MyFr.TextBox139.Text))
                MyFr.TextBox139.ReadOnly = True
            Case 1, 2, 3, 4
                If MyFr.TextBox139.Text = "" Then MyFr.TextBox139.Text = String.Format(Mes(412), 0)
                ' For items 1 to 4 the capacity is stored with its sign flipped. For example, an
                ' entry of 240 is saved as -240. Set_Input_Dati_Zona does not read this value back
                ' and redisplays the table entry instead.
                myZona.IZona.Capacita_Termica = String.Format(Mes(412), CDbl(MyFr.TextBox139.Text)) * (-1)
                MyFr.TextBox139.ReadOnly = True

            ' Custom capacity: the signed value goes into Capacita_Termica, and the unsigned entry
            ' goes into Utente_Capacita_Termica. Set_Input_Dati_Zona shows the unsigned entry
            ' again for this item.
            Case 5
                If MyFr.TextBox139.Text = "" Then MyFr.TextBox139.Text = String.Format(Mes(412), 0)
                Dim AA As Double
                AA = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox139.Text)))
                ' A zero entry cannot be made negative by multiplying it by -1. The tiny negative
                ' constant keeps the sign the same as for items 1 to 4, so 0 is stored as -1E-12
                ' rather than 0.
                If (AA = 0.0) Then
                    myZona.IZona.Capacita_Termica = -0.000000000001
                Else
                    myZona.IZona.Capacita_Termica = (AA) * (-1)
                End If

                'imposto la capacità utente
                myZona.Utente_Capacita_Termica = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox139.Text)))
        End Select

        If MyFr.TextBox2.Text = "" Then MyFr.TextBox2.Text = String.Format(Mes(412), 0)
        myZona.IZona.temp_progettoI = String.Format(Mes(412), CDbl(MyFr.TextBox2.Text))

        If MyFr.TextBox66.Text = "" Then MyFr.TextBox66.Text = String.Format(Mes(412), 0)
        myZona.IZona.temp_progettoE = String.Format(Mes(412), CDbl(MyFr.TextBox66.Text))

    End Sub

    Private Sub Set_Input_Dati_Zona(ByVal MyFr As FormMain, ByRef myZona As EZona)

        MyFr.ComboBox20.SelectedIndex = myZona.IZona.Tipoclima_LocalePredefinito

        ' A zone without a divisor list counts as having zero divisors. n_div is recomputed on
        ' every display, and any stored value is overwritten.
        If (myZona.VettoreDivisori Is Nothing) Then
            myZona.IZona.n_div = 0
        Else

            myZona.IZona.n_div = myZona.VettoreDivisori.Count
        End If
        MyFr.TextBox4.ReadOnly = False
        MyFr.TextBox4.Text = String.Format(Mes(412), myZona.IZona.n_div, String.Format(Mes(410), 0))
        MyFr.TextBox4.ReadOnly = True

        MyFr.TextBox1.Text = myZona.NomeZona
        ' The else branch normalizes any tipo other than 1 to 0 in the zone as well as in the
        ' check box.
        If myZona.IZona.tipo = 1 Then
            MyFr.CheckBox8.CheckState = CheckState.Checked
            myZona.IZona.tipo = 1
        Else
            MyFr.CheckBox8.CheckState = CheckState.Unchecked
            myZona.IZona.tipo = 0
        End If

        MyFr.TextBox3.Text = String.Format(Mes(412), myZona.IZona.sup_calpestabile)
        MyFr.TextBox5.Text = String.Format(Mes(412), myZona.IZona.AltezzaMedia)
        MyFr.TextBox117.Text = String.Format(Mes(412), myZona.IZona.Volume)

        MyFr.TextBox139.ReadOnly = False

        ' The text is chosen by the restored index. Item 0 shows the stored capacity, items 1 to 4
        ' show the fixed table value, and item 5 shows the user value saved separately.
        MyFr.ComboBox11.SelectedIndex = myZona.Indice_Capacita_Termica
        Select Case MyFr.ComboBox11.SelectedIndex
            Case 0
                MyFr.TextBox139.Text = String.Format(Mes(412), myZona.IZona.Capacita_Termica)
                MyFr.TextBox139.ReadOnly = True
            Case 1, 2, 3, 4
                MyFr.TextBox139.Text = String.Format(Mes(412), TipologiaCostruttiva(MyFr.ComboBox11.SelectedIndex))
                MyFr.TextBox139.ReadOnly = True
            Case 5
                MyFr.TextBox139.Text = String.Format(Mes(412), myZona.Utente_Capacita_Termica)
        End Select

        MyFr.TextBox2.Text = String.Format(Mes(412), myZona.IZona.temp_progettoI)
        MyFr.TextBox66.Text = String.Format(Mes(412), myZona.IZona.temp_progettoE)

    End Sub

    Public Sub Set_Output_Dati_Zona(ByVal MyFr As FormMain, ByVal myZona As EZona)
        Set_Dati_GrigliaRisultati_zona(MyFr.DataGridView2, myZona)
    End Sub

    Private Sub Set_Ventilazione_Dati_Zona(ByVal MyFr As FormMain, ByVal myZona As EZona)
        ' Permeabilita holds the ComboBox45 item index saved by Get_Ventilazione_Dati_Zona. It is
        ' not a value from the Permeabilita table.
        MyFr.ComboBox45.SelectedIndex = myZona.Permeabilita

        MyFr.TextBox55.Text = String.Format(Mes(412), myZona.IZona.RicAriaN)
        MyFr.TextBox118.Text = String.Format(Mes(412), myZona.IZona.RicAriaF)
        MyFr.TextBox119.Text = String.Format(Mes(412), myZona.IZona.DurataGionaliera)
        MyFr.TextBox120.Text = String.Format(Mes(412), myZona.IZona.Temperatura_Rec_Q)

        ' As with tipo, any value other than 1 is normalized to 0, both on the form and in the
        ' zone.
        If myZona.IZona.Check_dettagli_App_Int = 1 Then
            MyFr.CheckBox9.CheckState = CheckState.Checked
            myZona.IZona.Check_dettagli_App_Int = 1
        Else
            MyFr.CheckBox9.CheckState = CheckState.Unchecked
            myZona.IZona.Check_dettagli_App_Int = 0
        End If

        ' Array.IndexOf compares Doubles exactly. A value that was saved from the same table finds
        ' its item again, for example 0.3 gives index 2. A value not found gives -1, which leaves
        ' the combo with no selection.
        MyFr.ComboBox7.SelectedIndex = Array.IndexOf(Vett_Occupanti, myZona.IZona.Q_Occupanti)
        MyFr.ComboBox43.SelectedIndex = Array.IndexOf(Vett_Apparati, myZona.IZona.Q_Apparati)

        MyFr.TextBox130.Text = String.Format(Mes(412), myZona.IZona.Q_Illuminazione)
        MyFr.TextBox69.Text = String.Format(Mes(412), myZona.IZona.Q_SistemiInterni)

        MyFr.TextBox68.Text = String.Format(Mes(412), myZona.IZona.Q_Condutture)
        MyFr.TextBox71.Text = String.Format(Mes(412), myZona.IZona.Lunghezza_Condutture)


        MyFr.TextBox99.Text = String.Format(Mes(412), myZona.IZona.Q_tot_Interno)

    End Sub

    Private Sub Get_Ventilazione_Dati_Zona(ByVal MyFr As FormMain, ByRef myZona As EZona)
        ' Saves the combo position, and Set_Ventilazione_Dati_Zona restores it as SelectedIndex.
        myZona.Permeabilita = MyFr.ComboBox45.SelectedIndex

        If MyFr.TextBox55.Text = "" Then MyFr.TextBox55.Text = String.Format(Mes(412), 0)
        myZona.IZona.RicAriaN = String.Format(Mes(412), CDbl(MyFr.TextBox55.Text))

        If MyFr.TextBox118.Text = "" Then MyFr.TextBox118.Text = String.Format(Mes(412), 0)
        myZona.IZona.RicAriaF = String.Format(Mes(412), CDbl(MyFr.TextBox118.Text))

        If MyFr.TextBox119.Text = "" Then MyFr.TextBox119.Text = String.Format(Mes(412), 0)
        myZona.IZona.DurataGionaliera = String.Format(Mes(412), CDbl(MyFr.TextBox119.Text))

        If MyFr.TextBox120.Text = "" Then MyFr.TextBox120.Text = String.Format(Mes(412), 0)
        myZona.IZona.Temperatura_Rec_Q = String.Format(Mes(412), CDbl(MyFr.TextBox120.Text))

        ' The flag is saved so that CheckBox9, and with it the enabled state set by
        ' CHK_Apporti_Interni, can be restored later.
        If (MyFr.CheckBox9.CheckState = CheckState.Checked) Then
            myZona.IZona.Check_dettagli_App_Int = 1
        Else
            myZona.IZona.Check_dettagli_App_Int = 0   'INIZIALMENTE NON CONSIDERO I MOLTIPLIATORI
            MyFr.CheckBox9.CheckState = CheckState.Unchecked
        End If

        ' Saving stores the table value for the selected item, not the combo text;
        ' Set_Ventilazione_Dati_Zona selects the item of the stored value.
        myZona.IZona.Q_Occupanti = Vett_Occupanti(MyFr.ComboBox7.SelectedIndex)
        ' If a combo has no selection its SelectedIndex is -1, which lies outside the table. Both
        ' combos must therefore have an item selected before this runs.
        myZona.IZona.Q_Apparati = Vett_Apparati(MyFr.ComboBox43.SelectedIndex)
        If MyFr.TextBox130.Text = "" Then MyFr.TextBox130.Text = String.Format(Mes(412), 0)
        myZona.IZona.Q_Illuminazione = String.Format(Mes(412), CDbl(MyFr.TextBox130.Text))
        If MyFr.TextBox69.Text = "" Then MyFr.TextBox69.Text = String.Format(Mes(412), 0)
        myZona.IZona.Q_SistemiInterni = String.Format(Mes(412), CDbl(MyFr.TextBox69.Text))

        If MyFr.TextBox68.Text = "" Then MyFr.TextBox68.Text = String.Format(Mes(412), 0)
        myZona.IZona.Q_Condutture = String.Format(Mes(412), CDbl(MyFr.TextBox68.Text))
        If MyFr.TextBox71.Text = "" Then MyFr.TextBox71.Text = String.Format(Mes(412), 0)
        myZona.IZona.Lunghezza_Condutture = String.Format(Mes(412), CDbl(MyFr.TextBox71.Text))

        If MyFr.TextBox99.Text = "" Then MyFr.TextBox99.Text = String.Format(Mes(412), 0)
        ' The total is taken from TextBox99 whatever the CheckBox9 state. Nothing in this module
        ' sums the detailed gain fields into it.
        myZona.IZona.Q_tot_Interno = String.Format(Mes(412), CDbl(MyFr.TextBox99.Text))

    End Sub

    '-------------------------------------------------
    ' Gestione eventi panel 1
    '-------------------------------------------------

    Public Sub Gestione_Locali_a_Temperatura(ByVal MyFr As FormMain)
        Dim app As Double

        ' The item index chooses where the winter design temperature comes from. Item 0 uses the
        ' project default, item 3 copies the external zone's value, and every other item applies a
        ' correlation from Vettrore_temperature.
        Select Case MyFr.ComboBox20.SelectedIndex
            Case 0 'I locali applicano temperatura interna
                MyFr.TextBox2.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Inv)
            Case 3 'I locali applicano temperatura interna
                MyFr.TextBox2.Text = String.Format(Mes(412), ZOnaEsterna.IZona.temp_progettoI)
            Case Else
                ' Called before ZOnaEsterna.IZona.temp_progettoI is read below.
                Call Set_Up_Calcolo_ZonaE(-1)
                app = Vettrore_temperature(1, MyFr.ComboBox20.SelectedIndex)
                app = Vettrore_temperature(0, MyFr.ComboBox20.SelectedIndex)
                ' The result is (external + 5) × row 1 + row 0. For item 2 (offset 5, factor 0.6)
                ' an external temperature of -5 gives 0 × 0.6 + 5 = 5, and an external temperature
                ' of 0 gives 5 × 0.6 + 5 = 8.
                app = (ZOnaEsterna.IZona.temp_progettoI + 5.0) * Vettrore_temperature(1, MyFr.ComboBox20.SelectedIndex)
                app = app + Vettrore_temperature(0, MyFr.ComboBox20.SelectedIndex)
                MyFr.TextBox2.Text = String.Format(Mes(412), app)
        End Select
    End Sub

    Public Sub Gestione_Locali_Permeabilita(ByVal MyFr As FormMain)
        Dim app As Double

        ' ComboBox34 picks the table row. Without a selection there is no row to use, and a valid
        ' index must be less than 3.
        If MyFr.ComboBox34.SelectedIndex < 0 Then Exit Sub
        ' Columns 0 to 8 exist in the table. Index 9, the last ComboBox45 item, has no column and
        ' leaves the current text unchanged.
        If MyFr.ComboBox45.SelectedIndex < 9 Then
            app = Permeabilita(MyFr.ComboBox34.SelectedIndex, MyFr.ComboBox45.SelectedIndex)
            MyFr.TextBox55.Text = String.Format(Mes(412), app)
        End If

    End Sub

    Public Sub Gestione_Locali_TipologieCostruttive(ByVal MyFr As FormMain)
        MyFr.TextBox139.ReadOnly = False
        ' Items 0 to 4 display the table capacity and lock the box; item 0 shows 0.
        ' Set_Input_Dati_Zona instead shows a stored value for item 0.
        Select Case MyFr.ComboBox11.SelectedIndex
            Case 0, 1, 2, 3, 4
                MyFr.TextBox139.Text = String.Format(Mes(412), TipologiaCostruttiva(MyFr.ComboBox11.SelectedIndex))
                MyFr.TextBox139.ReadOnly = True
            Case 5
                ' Item 5 starts from the table value 0 and stays editable. Get_Input_Dati_Zona
                ' reads the number the user types here.
                MyFr.TextBox139.Text = String.Format(Mes(412), TipologiaCostruttiva(MyFr.ComboBox11.SelectedIndex))
        End Select

    End Sub

    Public Sub CHK_Apporti_Interni(ByVal MyFr As FormMain)
        ' Everything is disabled first, and the Select re-enables one of two groups. That way
        ' exactly one of them is editable: the detailed gains or the total TextBox99.
        MyFr.TextBox130.Enabled = False
        MyFr.TextBox69.Enabled = False
        MyFr.TextBox68.Enabled = False
        MyFr.TextBox71.Enabled = False
        MyFr.TextBox99.Enabled = False
        MyFr.ComboBox7.Enabled = False
        MyFr.ComboBox43.Enabled = False

        ' Any state other than Checked, Indeterminate included, enables only the total field.
        Select Case MyFr.CheckBox9.CheckState
            Case CheckState.Checked
                MyFr.TextBox130.Enabled = True
                MyFr.TextBox69.Enabled = True
                MyFr.TextBox68.Enabled = True
                MyFr.TextBox71.Enabled = True
                MyFr.ComboBox7.Enabled = True
                MyFr.ComboBox43.Enabled = True
            Case Else
                MyFr.TextBox99.Enabled = True
        End Select
    End Sub

End Module
