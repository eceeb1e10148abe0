' Builds and synchronises several project tab pages of FormMain. The Load routines set captions
' from the Mes message table, fill combo lists, clear inputs and place each group box. The Set
' routines copy STR_DatiE and ProgettoTemporaneo.IProgetto into the controls, and the Get routines
' parse the controls back into those same shared objects. The three public entry points walk the
' pages in one fixed order, and Set expects the lists Load filled because it selects combo entries
' by index. Imposta helpers lock or unlock fields from a combo choice, and two settings share the
' bytes of ProgettoTemporaneo.TipoVolumiAcqua.
Option Explicit On

Module LibraryPanel4

#Region "Variabili del modulo"
    ''' <summary>
    ''' MaxLength caps for the first-page text boxes, and one constant may serve several boxes.
    ''' LUNGHEZZA_LOCALITA_PROGETTO (50) caps the locality box and all four designer and
    ''' works-director names. LUNGHEZZA_NOME_PROGETTO (110) caps both the project name and the
    ''' client. LUNGHEZZA_DATI_PROGETTO (10) is applied on the results page to the surface, volume
    ''' and ratio boxes.
    ''' </summary>
    Const LUNGHEZZA_NOME_PROGETTO As Integer = 110
    Const LUNGHEZZA_VIA_PROGETTO As Integer = 70
    Const LUNGHEZZA_NCIVICO_PROGETTO As Integer = 6
    Const LUNGHEZZA_CAP_PROGETTO As Integer = 5
    Const LUNGHEZZA_PROVINCIA_PROGETTO As Integer = 2
    Const LUNGHEZZA_COMUNE_PROGETTO As Integer = 50
    Const LUNGHEZZA_LOCALITA_PROGETTO As Integer = 50
    Const LUNGHEZZA_ANNO_PROGETTO As Integer = 10
    Const LUNGHEZZA_ZONAC_PROGETTO As Integer = 20
    Const LUNGHEZZA_NUMEROPIANI_PROGETTO As Integer = 500
    Const LUNGHEZZA_DATI_PROGETTO As Integer = 10
    Const LUNGHEZZA_CONCESSIONE_PROGETTO As Integer = 50
    Const LUNGHEZZA_NOTE_PROGETTO As Integer = 256
    Const LUNGHEZZA_LIMITE_INPUT As Integer = 10

    ''' <summary>
    ''' Panel-type table read by Imposta_Tipologia_Panello. The column is the ComboBox51 index (0 or
    ''' 1). Row 0 fills TextBox152, row 1 fills TextBox157 and row 2 fills TextBox154, which
    ''' Get_Dati_H2O_Sanitaria stores as Coeff_dispersione, Tau_alfa and Coeff_rimozione. For
    ''' example, index 1 gives 4, 0.74 and 0.5.
    ''' </summary>
    Private Vettore_Panello(,) As Double = {{8, 4}, {0.82, 0.74}, {0.75, 0.5}}
    ''' <summary>
    ''' Eleven values indexed by the ComboBox8 selection 0–10 in Imposta_riflettanza, which copies
    ''' the entry into TextBox153, saved as Albedo. Selection 11, the twelfth list entry, is the
    ''' manual case and never reads this table. Example: selection 5 shows 0.22.
    ''' </summary>
    Private Vettore_Riflettanza() As Double = {0.75, 0.07, 0.14, 0.04, 0.1, 0.22, 0.26, 0.13, 0.2, 0.27, 0.6}
    ''' <summary>
    ''' Three values picked by the ground-category index of ComboBox6 in
    ''' Imposta_Conduttivita_terreno. The first entry, 1.5, is also the fallback for any other index
    ''' and the default that Get_Dati_Climatici writes into an empty TextBox49.
    ''' </summary>
    Private Vettore_Conduttivita_terreno() As Double = {1.5, 2, 3.5}
#End Region


#Region "Funzioni di caricamento in GUI"
    ''' <summary>
    ''' Fills captions, lists and layout for every page, one loader per page, in the same page order
    ''' that Set_Tutti_Dati_Edificio and Get_Tutti_Dati_Edificio use. Load_Varibili_Progetto reads
    ''' its two design temperatures from ProgettoTemporaneo.IProgetto instead of starting them at
    ''' zero like most numeric boxes.
    ''' </summary>
    Public Sub Load_In_Name_Panel4(ByVal MyFr As FormMain)
        '
        ' Carica i nomi statici del pannello
        ' 
        Load_Dati_Generali(MyFr)
        Load_Dati_Climatici(MyFr)
        Load_Dati_Irradianza(MyFr)
        Load_Dati_Generatore(MyFr)
        Load_Dati_H2O_Sanitaria(MyFr)
        Load_Opzioni_Report(MyFr)
        Load_Varibili_Progetto(MyFr)
        Load_Risultati_Edificio(MyFr)
    End Sub
    ''' <summary>
    ''' Copies the shared project state into every page. Several steps pass stored values straight
    ''' through as SelectedIndex, so Load_In_Name_Panel4 must have filled the lists first. WinForms
    ''' throws ArgumentOutOfRangeException when SelectedIndex is set beyond the end of a list.
    ''' </summary>
    Public Sub Set_Tutti_Dati_Edificio(ByVal MyFr As FormMain)
        Set_Dati_Generali(MyFr)
        Set_Dati_Climatici(MyFr)
        Set_Dati_Irradianza(MyFr)
        Set_Dati_Generatore(MyFr)
        Set_Dati_H2O_Sanitaria(MyFr)
        Set_Opzioni_Report(MyFr)
        Set_Variabili_Progetto(MyFr)
        Set_Risultati_Edificio(MyFr)
    End Sub
    ''' <summary>
    ''' Reverse of Set_Tutti_Dati_Edificio: each step parses its page into STR_DatiE or
    ''' ProgettoTemporaneo. Empty numeric boxes are usually refilled with a formatted zero first, so
    ''' reading the form also changes it. Get_Dati_Generatore and Get_Dati_H2O_Sanitaria each write
    ''' one byte of ProgettoTemporaneo.TipoVolumiAcqua while keeping the other byte, so their
    ''' relative order does not alter the packed value. The last step reads only the surface,
    ''' volume, ratio and automatic-calculation inputs of the results page.
    ''' </summary>
    Public Sub Get_Tutti_Dati_Edificio(ByVal MyFr As FormMain)
        Get_Dati_Generali(MyFr)
        Get_Dati_Climatici(MyFr)
        Get_Dati_Irradianza(MyFr)
        Get_Dati_Generatore(MyFr)
        Get_Dati_H2O_Sanitaria(MyFr)
        Get_Opzioni_Report(MyFr)
        Get_Variabili_Progetto(MyFr)
        Get_Risultati_Edificio_Sup_Vol(MyFr)
    End Sub

    ''' <summary>
    ''' Resets page one: every text box is emptied and given its MaxLength, and the number-of-units
    ''' and date-limit lists get default selections. The building-type list ComboBox5 only has its
    ''' group caption set here. Set_Dati_Generali later selects its entry from STR_DatiE.
    ''' </summary>
    Private Sub Load_Dati_Generali(ByVal MyFr As FormMain)
        Dim Ind As Integer
        '
        ' Carica la pagina 1 con i dati dell'edificio
        '
        MyFr.TabPage1.Text = Mes(99) 'Pagina Dati Edificio
        'Dati Geografici
        MyFr.GroupBox73.Text = Mes(74)  'Nome Progetto
        MyFr.TextBox42.Text = ""
        MyFr.TextBox42.MaxLength = LUNGHEZZA_NOME_PROGETTO
        ' On this page the first and third arguments of PosizionaElemento_P1 tile each value of
        ' the second argument across nine units. With second argument 1, the spans 0+7, 7+1 and
        ' 8+1 meet at 9. With 3, the spans 0+2, 2+1, 3+2, 5+2 and 7+2 do the same. Keep this
        ' tiling when adding or moving a group.
        PosizionaElemento_P1(0, 0, 9, 1, MyFr.GroupBox73, True, 0)
        MyFr.GroupBox72.Text = Mes(75)  'Via Piazza
        MyFr.TextBox41.Text = ""
        MyFr.TextBox41.MaxLength = LUNGHEZZA_VIA_PROGETTO
        PosizionaElemento_P1(0, 1, 7, 1, MyFr.GroupBox72, True, 0)
        MyFr.GroupBox71.Text = Mes(76) 'Numero Civico
        MyFr.TextBox40.Text = ""
        MyFr.TextBox40.MaxLength = LUNGHEZZA_NCIVICO_PROGETTO
        PosizionaElemento_P1(7, 1, 1, 1, MyFr.GroupBox71, False, 0)
        'Cap Comuni Prv
        MyFr.GroupBox70.Text = Mes(77)  '"Cap"
        MyFr.TextBox39.Text = ""
        MyFr.TextBox39.MaxLength = LUNGHEZZA_CAP_PROGETTO
        PosizionaElemento_P1(8, 1, 1, 1, MyFr.GroupBox70, True, 0)
        MyFr.GroupBox68.Text = Mes(78) 'Localita
        MyFr.TextBox37.Text = ""
        MyFr.TextBox37.MaxLength = LUNGHEZZA_LOCALITA_PROGETTO
        PosizionaElemento_P1(0, 2, 4, 1, MyFr.GroupBox68, True, 0)
        MyFr.GroupBox69.Text = Mes(79) 'Comune
        MyFr.TextBox38.Text = ""
        MyFr.TextBox38.MaxLength = LUNGHEZZA_COMUNE_PROGETTO
        PosizionaElemento_P1(4, 2, 4, 1, MyFr.GroupBox69, True, 0)
        MyFr.GroupBox67.Text = Mes(80) 'Provincia
        MyFr.TextBox36.Text = ""
        MyFr.TextBox36.MaxLength = LUNGHEZZA_PROVINCIA_PROGETTO
        PosizionaElemento_P1(8, 2, 1, 1, MyFr.GroupBox67, True, 0)
        'Concessione edilizia
        MyFr.GroupBox27.Text = Mes(86) 'Concessione Edilizia
        MyFr.TextBox18.Text = ""
        MyFr.TextBox18.MaxLength = LUNGHEZZA_CONCESSIONE_PROGETTO
        PosizionaElemento_P1(0, 3, 2, 1, MyFr.GroupBox27, False, 0)
        'Altri Dati Edificio
        MyFr.GroupBox66.Text = Mes(81) '"Anno di Costruzione"
        MyFr.TextBox35.Text = ""
        MyFr.TextBox35.MaxLength = LUNGHEZZA_ANNO_PROGETTO
        PosizionaElemento_P1(2, 3, 1, 1, MyFr.GroupBox66, True, 0)
        'Cbo Tipologie Edificio
        MyFr.GroupBox62.Text = Mes(85) 'Tipologia Edilizia
        PosizionaElemento_P1(3, 3, 2, 1, MyFr.GroupBox62, True, 0)
        'Carica Cbo Num Abitazioni
        MyFr.GroupBox138.Text = Mes(102) 'Numero Unita Abi
        MyFr.ComboBox33.Items.Clear()
        ' The list holds the texts for 1 to 100, so an item's index is its number minus one.
        ' Get_Dati_Generali stores SelectedIndex, so a choice of 5 units is saved as 4, and
        ' Set_Dati_Generali selects it back by that index. Str gives positive numbers a leading
        ' space, e.g. " 5".
        For Ind = 1 To 100
            MyFr.ComboBox33.Items.Add(Str(Ind))
        Next
        MyFr.ComboBox33.SelectedText = Str(1)
        PosizionaElemento_P1(5, 3, 2, 1, MyFr.GroupBox138, False, 0)
        'Carico cbo Data Limite Conformazione
        MyFr.GroupBox47.Text = Mes(541) 'Data Limite Intervento"
        MyFr.ComboBox10.Items.Clear()
        ' Three entries from consecutive message keys 542–544, with index 0 as the default. The
        ' chosen index is stored as both LimiteCalcolo and IdDataLimiti.
        For Ind = 0 To 2
            MyFr.ComboBox10.Items.Add(Mes(542 + Ind))
        Next
        MyFr.ComboBox10.SelectedIndex = 0
        PosizionaElemento_P1(7, 3, 2, 1, MyFr.GroupBox47, True, 0)
        'Committente
        MyFr.GroupBox28.Text = Mes(88) 'Committente
        MyFr.TextBox19.Text = ""
        MyFr.TextBox19.MaxLength = LUNGHEZZA_NOME_PROGETTO
        PosizionaElemento_P1(0, 5, 9, 1, MyFr.GroupBox28, True, 0)
        'ProgettistaArchitetonico
        MyFr.GroupBox38.Text = Mes(89) 'Progettista Architettonico
        MyFr.TextBox20.Text = ""
        MyFr.TextBox20.MaxLength = LUNGHEZZA_LOCALITA_PROGETTO
        PosizionaElemento_P1(0, 6, 4, 1, MyFr.GroupBox38, True, 0)
        'Progettista Termico
        MyFr.GroupBox176.Text = Mes(54) 'Progettista Termico
        MyFr.TextBox98.Text = ""
        MyFr.TextBox98.MaxLength = LUNGHEZZA_LOCALITA_PROGETTO
        PosizionaElemento_P1(5, 6, 4, 1, MyFr.GroupBox176, True, 0)
        'Direttore Lavori
        MyFr.GroupBox40.Text = Mes(98) 'Direttore Lavori
        MyFr.TextBox21.Text = ""
        MyFr.TextBox21.MaxLength = LUNGHEZZA_LOCALITA_PROGETTO
        PosizionaElemento_P1(0, 7, 4, 1, MyFr.GroupBox40, True, 0)
        'Direttore Lavori Termici
        MyFr.GroupBox140.Text = Mes(55) 'Direttore Lavori Termico
        MyFr.TextBox51.Text = ""
        MyFr.TextBox51.MaxLength = LUNGHEZZA_LOCALITA_PROGETTO
        PosizionaElemento_P1(5, 7, 4, 1, MyFr.GroupBox140, True, 0)

        'Note
        MyFr.GroupBox60.Text = Mes(87) 'Note
        MyFr.TextBox32.Text = ""
        MyFr.TextBox32.MaxLength = LUNGHEZZA_NOTE_PROGETTO
        PosizionaElemento_P1(0, 8, 9, 3, MyFr.GroupBox60, True, 0)
    End Sub
    Private Sub Load_Dati_Climatici(ByVal MyFr As FormMain)
        Dim Ind As Integer
        '
        ' Carica pagina 2 con i dati geografici e climatici
        ' Pagina Dati Geografici
        '
        MyFr.TabPage2.Text = Mes(100)
        MyFr.GroupBox216.Text = Mes(399)

        ' The outer frame GroupBox216 is placed with 0 as its last argument. The groups inside it
        ' restart their first two arguments at 0 and pass 1 instead, the same convention used
        ' below for the frames GroupBox217 and GroupBox218.
        PosizionaElemento_P1(0, 0, 9, 3, MyFr.GroupBox216, True, 0)
        'Zona Geografica
        MyFr.GroupBox48.Text = Mes(421) 'Zona Geografica
        MyFr.ComboBox15.Items.Clear()
        For Ind = 0 To 4
            MyFr.ComboBox15.Items.Add(Mes(595 + Ind))
        Next
        MyFr.ComboBox15.SelectedIndex = 0
        PosizionaElemento_P1(0, 0, 3, 1, MyFr.GroupBox48, True, 1)
        'Latitudine (gradi e primi)
        MyFr.GroupBox59.Text = Mes(423)
        ' Numeric boxes start as zero rendered through format Mes(412), or Mes(410) for some
        ' boxes. Get_Dati_Climatici later feeds the text to CDbl, so that format's output must
        ' parse as a number in the current culture, or the read throws.
        MyFr.TextBox28.Text = String.Format(Mes(412), 0)
        MyFr.Label35.Text = Mes(424)
        MyFr.TextBox29.Text = String.Format(Mes(412), 0)
        MyFr.Label36.Text = Mes(425)
        PosizionaElemento_P1(3, 0, 3, 1, MyFr.GroupBox59, True, 1)
        'Longitudine (gradi e primi)
        MyFr.GroupBox61.Text = Mes(426)
        MyFr.TextBox34.Text = String.Format(Mes(412), 0)
        MyFr.Label40.Text = Mes(427)
        MyFr.TextBox30.Text = String.Format(Mes(412), 0)
        MyFr.Label38.Text = Mes(428)
        PosizionaElemento_P1(6, 0, 3, 1, MyFr.GroupBox61, True, 1)
        'Altezza S.L.M.
        MyFr.GroupBox83.Text = Mes(437)
        MyFr.TextBox53.Text = String.Format(Mes(410), 0)
        MyFr.Label47.Text = Mes(135)
        PosizionaElemento_P1(0, 1, 2, 1, MyFr.GroupBox83, True, 1)
        'Cat del Terreno
        MyFr.GroupBox65.Text = Mes(82) 'Cat. Del Terreno
        ' This list is disabled. Set_Dati_Climatici sets its index from zona_clima and
        ' Get_Dati_Climatici reads it back, so it only mirrors the stored climate zone.
        MyFr.ComboBox14.Enabled = False
        MyFr.ComboBox14.DropDownStyle = ComboBoxStyle.DropDownList
        PosizionaElemento_P1(2, 1, 2, 1, MyFr.GroupBox65, True, 1)
        'GradiDiGiorno
        MyFr.GroupBox85.Text = Mes(439) 'Gradi Giorno
        ' Also disabled. Set_Dati_Climatici and Get_Dati_Climatici translate its indices 0–5 to
        ' and from heating durations of 105, 121, 137, 166, 183 and 200 days.
        MyFr.ComboBox31.Enabled = False
        MyFr.Label50.Text = Mes(138)
        PosizionaElemento_P1(4, 1, 3, 1, MyFr.GroupBox85, True, 1)
        'Durata Riscaldamento
        MyFr.GroupBox49.Text = Mes(422) 'Durata Riscaldamento
        MyFr.TextBox22.Text = String.Format(Mes(412), 0)
        MyFr.Label68.Text = Mes(136)
        PosizionaElemento_P1(7, 1, 2, 1, MyFr.GroupBox49, True, 1)
        'GruppoTemperature dell'aria italiane
        MyFr.GroupBox217.Text = Mes(398)
        PosizionaElemento_P1(0, 3, 9, 4, MyFr.GroupBox217, True, 0)
        'Temp Media Annuale
        MyFr.GroupBox82.Text = Mes(436) 'Temp Media Annuale
        MyFr.TextBox52.Text = String.Format(Mes(412), 0)
        MyFr.Label46.Text = Mes(135)
        PosizionaElemento_P1(0, 0, 3, 1, MyFr.GroupBox82, True, 1)
        'Temp Media Max Inv
        MyFr.GroupBox102.Text = Mes(419)
        MyFr.TextBox64.Text = String.Format(Mes(412), 0)
        MyFr.Label82.Text = Mes(135)
        PosizionaElemento_P1(0, 1, 3, 1, MyFr.GroupBox102, True, 1)
        'Temp Mensili
        MyFr.GroupBox84.Text = Mes(438) + " " + Mes(135)
        PosizionaElemento_P1_A(3, 0, 6, 3, MyFr.GroupBox84, True, 1)
        'Gennaio
        MyFr.Label49.Text = Mes(340)
        MyFr.Label49.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox54.Text = String.Format(Mes(412), 0)
        'Febbraio
        MyFr.Label70.Text = Mes(341)
        MyFr.Label70.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox86.Text = String.Format(Mes(412), 0)
        'Marzo
        MyFr.Label71.Text = Mes(342)
        MyFr.Label71.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox87.Text = String.Format(Mes(412), 0)
        'Aprile
        MyFr.Label72.Text = Mes(343)
        MyFr.Label72.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox88.Text = String.Format(Mes(412), 0)
        'Maggio
        MyFr.Label73.Text = Mes(344)
        MyFr.Label73.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox89.Text = String.Format(Mes(412), 0)
        'Giugno
        MyFr.Label74.Text = Mes(345)
        MyFr.Label74.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox90.Text = String.Format(Mes(412), 0)
        'Luglio
        MyFr.Label75.Text = Mes(346)
        MyFr.Label75.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox91.Text = String.Format(Mes(412), 0)
        'Agosto
        MyFr.Label80.Text = Mes(347)
        MyFr.Label80.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox96.Text = String.Format(Mes(412), 0)
        'Settembre
        MyFr.Label79.Text = Mes(348)
        MyFr.Label79.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox95.Text = String.Format(Mes(412), 0)
        'Ottobre
        MyFr.Label78.Text = Mes(349)
        MyFr.Label78.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox94.Text = String.Format(Mes(412), 0)
        'Novembre
        MyFr.Label77.Text = Mes(350)
        MyFr.Label77.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox93.Text = String.Format(Mes(412), 0)
        'Dicembre
        MyFr.Label76.Text = Mes(351)
        MyFr.Label76.TextAlign = ContentAlignment.MiddleCenter
        MyFr.TextBox92.Text = String.Format(Mes(412), 0)

        'Gruppo Temperatura dell'acqua
        MyFr.GroupBox218.Text = Mes(397)
        PosizionaElemento_P1(0, 7, 9, 3, MyFr.GroupBox218, True, 0)
        'Vel del vento
        MyFr.GroupBox64.Text = Mes(429) 'Vel Del vento
        MyFr.ComboBox35.DropDownStyle = ComboBoxStyle.DropDownList
        ' Items " 1" to " 5" sit at indices 0–4. This is why Set_Dati_Climatici and
        ' Get_Dati_Climatici apply a minus or plus one between this list and IdZonaVento.
        For Ind = 1 To 5
            MyFr.ComboBox35.Items.Add(Str(Ind))
        Next
        PosizionaElemento_P1(0, 0, 2, 1, MyFr.GroupBox64, True, 1)
        'Penetrazione Del vento
        MyFr.GroupBox77.Text = Mes(430)
        MyFr.TextBox48.Text = String.Format(Mes(412), 0)
        MyFr.Label102.Text = Mes(117)
        PosizionaElemento_P1(2, 0, 2, 1, MyFr.GroupBox77, True, 1)
        'Direz. Del vento
        MyFr.GroupBox78.Text = Mes(431) 'Dir.Del Vento
        MyFr.ComboBox16.Items.Clear()
        ' Eight direction entries, indices 0–7. Set_Dati_Climatici caps the stored dir_vento at
        ' Items.Count − 1, i.e. 7, before selecting it.
        For Ind = 0 To 7
            MyFr.ComboBox16.Items.Add(Mes(613 + Ind))
        Next
        MyFr.ComboBox16.SelectedIndex = 0
        PosizionaElemento_P1(4, 0, 2, 1, MyFr.GroupBox78, True, 1)
        'Temperature notevoli
        'Temperatura Interna Minimo Invernale
        MyFr.GroupBox139.Text = Mes(441)
        ' DropDownList blocks typed text, so the box only ever holds a list index or −1. That
        ' matches Id_vento_Schermo, which Set and Get exchange as SelectedIndex.
        MyFr.ComboBox34.DropDownStyle = ComboBoxStyle.DropDownList
        PosizionaElemento_P1(6, 0, 3, 1, MyFr.GroupBox139, True, 1)
        'Temperature a Cavallo
        MyFr.GroupBox63.Text = Mes(432)
        PosizionaElemento_P1(0, 1, 2, 1, MyFr.GroupBox63, True, 1)
        'Temperatura Interna  Minima di Progetto Mese
        MyFr.GroupBox80.Text = Mes(434)
        MyFr.TextBox50.Text = String.Format(Mes(412), 0)
        MyFr.Label44.Text = Mes(135)
        PosizionaElemento_P1(2, 1, 2, 1, MyFr.GroupBox80, True, 1)
        'Temperatura Setpoint Edificio
        MyFr.GroupBox79.Text = Mes(433)
        MyFr.TextBox49.Text = String.Format(Mes(412), 0)
        MyFr.Label42.Text = Mes(129)
        ' After this group is placed, Imposta_Conduttivita_terreno fills TextBox49 from the
        ' current ComboBox6 index. With no category selected, its Case Else branch gives the first
        ' table value, 1.5.
        PosizionaElemento_P1(4, 1, 2, 1, MyFr.GroupBox79, True, 1)
        'Imposta_Cat_Terreno
        Imposta_Conduttivita_terreno(MyFr)
        'Pulsante Setta Terreno
        PosizionaBottone(8, 10, MyFr.Button5)
        'Set_Riscaldamento
        MyFr.GroupBox81.Text = Mes(435) '"Setpoint di Riscaldamento"
        ' Although GroupBox81 is hidden, Label48 inside it carries a live value.
        ' Set_Dati_Climatici writes T_conv_inv into it, and Get_Dati_Climatici copies the label
        ' text back into the project.
        MyFr.GroupBox81.Visible = False
        MyFr.Label48.Text = String.Format(Mes(412), 0)
        MyFr.Label45.Text = Mes(135)
    End Sub
    Private Sub Load_Dati_Irradianza(ByVal MyFr As FormMain)
        Dim Ind As Integer
        ' One-element buffer handed to DataBaseComuni.Dammi_Elenco_provincie. The loop below walks
        ' it from LBound to UBound after the call, so the entries added are whatever the buffer
        ' holds when that call returns.
        Dim Chk(0) As String
        MyFr.TabPage3.Text = Mes(101)
        'Pagina dati Irradianza
        MyFr.GroupBox87.Text = Mes(377) + "  " + Mes(1012)  'Multiplotto esposizione di progetto
        PosizionaElemento_P1_I(0, 0, 9, 7, MyFr.GroupBox87, True)
        ' The exposure grid is built with Nothing as second argument. Set_Dati_Irradianza later
        ' fills it through libraryIrradianza.Set_Dati_GrigliaIrradianza.
        Compila_Grilgia_Irradainza_INIT(MyFr.DataGridView5, Nothing)
        'Pagina dati Irradianza Comparazione
        MyFr.GroupBox86.Text = Mes(395)
        MyFr.GroupBox86.Visible = False
        PosizionaElemento_P1_II(0, 9, 9, 2, MyFr.GroupBox86, True)
        ' The eight exposure-correction boxes are read-only. Set_Dati_Irradianza lifts the flag
        ' only while writing correz_esposizione(0)–(7), then restores it. No Get routine in this
        ' module reads these boxes back.
        MyFr.TextBox56.ReadOnly = True
        MyFr.Label51.AutoSize = False
        MyFr.Label51.Text = Mes(385)
        MyFr.TextBox57.ReadOnly = True
        MyFr.Label52.AutoSize = False
        MyFr.Label52.Text = Mes(386)
        MyFr.TextBox58.ReadOnly = True
        MyFr.Label53.AutoSize = False
        MyFr.Label53.Text = Mes(387)
        MyFr.TextBox59.ReadOnly = True
        MyFr.Label54.AutoSize = False
        MyFr.Label54.Text = Mes(388)
        MyFr.TextBox60.ReadOnly = True
        MyFr.Label55.AutoSize = False
        MyFr.Label55.Text = Mes(389)
        MyFr.TextBox61.ReadOnly = True
        MyFr.Label56.AutoSize = False
        MyFr.Label56.Text = Mes(390)
        MyFr.TextBox62.ReadOnly = True
        MyFr.Label57.AutoSize = False
        MyFr.Label57.Text = Mes(391)
        MyFr.TextBox63.ReadOnly = True
        MyFr.Label58.AutoSize = False
        MyFr.Label58.Text = Mes(392)
        'Comprende pannello fattori di esposizione ed irradianta media giornaliera
        MyFr.CheckBox3.Text = Mes(724)
        ' Starts unchecked and disabled. Set_Dati_Irradianza also resets it to unchecked with
        ' Usa_Correzione_ESP = 0. Get_Dati_Irradianza maps any state other than Unchecked to 1.
        MyFr.CheckBox3.CheckState = CheckState.Unchecked
        MyFr.CheckBox3.Enabled = False

        'Pagina fattore riduzione da zona a zona
        '
        'Group principale dela pagina Irraggiamento
        MyFr.GroupBox88.Text = Mes(393)
        'Group "Visulizzazzione Pannello Irraggiamento Incrociato"
        MyFr.GroupBox89.Text = Mes(394)
        '2 Combo Box 
        MyFr.ComboBox9.Items.Add(Mes(564))
        MyFr.ComboBox17.Items.Add(Mes(565))
        ' Each list has already received its placeholder (Mes(564) or Mes(565)), so index 0 is
        ' never a province and real provinces start at index 1. That is why
        ' AbilitaCalcoloIrradianza and EseguiCalcoloIrradianza test for indices greater than zero.
        ' A negative return from the database call leaves only the placeholders and disables both
        ' lists.
        If (DataBaseComuni.Dammi_Elenco_provincie(Chk) < 0) Then
            MyFr.ComboBox9.Enabled = False
            MyFr.ComboBox17.Enabled = False
        Else
            For Ind = LBound(Chk) To UBound(Chk)
                MyFr.ComboBox9.Items.Add(Chk(Ind))
                MyFr.ComboBox17.Items.Add(Chk(Ind))
            Next
        End If

        'Pannello fattori di esposizione ed irradianza media giornaliera
        MyFr.GroupBox174.Text = Mes(563)
        PosizionaElemento_P1_I(0, 7, 9, 2, MyFr.GroupBox174, True)
        'Check box
        MyFr.CheckBox2.Text = Mes(566)
        MyFr.CheckBox2.CheckState = CheckState.Unchecked
        ' Setting Text to the placeholder string shows it in the box. Both lists stay disabled
        ' until AbilitaCalcoloIrradianza sees CheckBox2 checked.
        MyFr.ComboBox9.Text = Mes(564)
        MyFr.ComboBox9.Enabled = False
        MyFr.ComboBox17.Text = Mes(565)
        MyFr.ComboBox17.Enabled = False
    End Sub
    ''' <summary>
    ''' Page four: fills every generator, regulation and distribution list with a default selection
    ''' and zeroes the numeric boxes. TextBox137, TextBox85, TextBox138 and TextBox84 start
    ''' read-only. Imposta_Terminale_Emissione, Imposta_Tipo_Terminale_Emissione and
    ''' Imposta_Tipo_Distribuzione unlock the first three when the last entry of their list is
    ''' chosen.
    ''' </summary>
    Private Sub Load_Dati_Generatore(ByRef myFr As FormMain)
        Dim Ind As Integer
        '
        ' Carica pagina 4 Generatore
        myFr.TabPage4.Text = Mes(659) 'Pagina Generatore
        myFr.GroupBox93.Text = Mes(679)
        myFr.ComboBox36.Items.Clear()
        For Ind = 0 To 9
            myFr.ComboBox36.Items.Add(Mes(695 + Ind))
        Next
        myFr.ComboBox36.SelectedIndex = 0
        libraryPanelli.PosizionaElemento_P1(0, 0, 3, 1, myFr.GroupBox93, True, 0)
        'Dimensione Impanto Termico integrato
        myFr.GroupBox159.Text = Mes(690)
        myFr.TextBox144.Text = String.Format(Mes(412), 0)
        myFr.Label115.Text = Mes(121)
        libraryPanelli.PosizionaElemento_P1(3, 0, 3, 1, myFr.GroupBox159, True, 0)
        myFr.GroupBox182.Text = Mes(812)
        myFr.TextBox137.Text = String.Format(Mes(412), 0)
        myFr.TextBox137.ReadOnly = True
        myFr.Label131.Text = Mes(137)
        libraryPanelli.PosizionaElemento_P1(7, 0, 2, 1, myFr.GroupBox182, False, 0)

        'Regolazione
        myFr.GroupBox91.Text = Mes(677)
        myFr.ComboBox18.Items.Clear()
        For Ind = 0 To 4
            myFr.ComboBox18.Items.Add(Mes(790 + Ind))
        Next
        myFr.ComboBox18.SelectedIndex = 0
        libraryPanelli.PosizionaElemento_P1(0, 1, 3, 1, myFr.GroupBox91, True, 0)
        myFr.GroupBox92.Text = Mes(678)
        myFr.ComboBox19.Items.Clear()
        For Ind = 0 To 2
            myFr.ComboBox19.Items.Add(Mes(800 + Ind))
        Next
        myFr.ComboBox19.SelectedIndex = 0
        libraryPanelli.PosizionaElemento_P1(3, 1, 3, 1, myFr.GroupBox92, True, 0)
        myFr.GroupBox97.Text = Mes(681)
        myFr.ComboBox24.Items.Clear()
        For Ind = 0 To 3
            myFr.ComboBox24.Items.Add(Mes(820 + Ind))
        Next
        myFr.ComboBox24.SelectedIndex = 0
        PosizionaElemento_P1(0, 2, 6, 1, myFr.GroupBox97, True, 0)
        myFr.GroupBox112.Text = Mes(813)
        myFr.TextBox85.Text = String.Format(Mes(412), 0)
        myFr.TextBox85.ReadOnly = True
        myFr.Label106.Text = Mes(137)
        PosizionaElemento_P1(7, 2, 2, 1, myFr.GroupBox112, False, 0)
        myFr.GroupBox98.Text = Mes(680)
        myFr.ComboBox25.Items.Clear()
        For Ind = 0 To 8
            myFr.ComboBox25.Items.Add(Mes(830 + Ind))
        Next
        myFr.ComboBox25.SelectedIndex = 0
        PosizionaElemento_P1(0, 3, 5, 1, myFr.GroupBox98, True, 0)
        'Pot Prof
        myFr.GroupBox108.Text = Mes(672)
        myFr.TextBox81.Text = String.Format(Mes(412), 0)
        myFr.Label61.Text = Mes(121)
        PosizionaElemento_P1(5, 3, 2, 1, myFr.GroupBox108, False, 0)
        myFr.GroupBox183.Text = Mes(811)
        myFr.TextBox138.Text = String.Format(Mes(412), 0)
        myFr.TextBox138.ReadOnly = True
        myFr.Label132.Text = Mes(137)
        PosizionaElemento_P1(7, 3, 2, 1, myFr.GroupBox183, False, 0)
        'Tipo di calcolo della potenza utile efficace
        myFr.GroupBox220.Text = Mes(403)
        myFr.ComboBox37.Items.Clear()
        For Ind = 0 To 1
            myFr.ComboBox37.Items.Add(Mes(404 + Ind))
        Next
        ' The global Load_Page_Generatori is raised only around this selection and the DoEvents
        ' pump. Any code that consults it while the selection change and queued messages are
        ' processed sees True. Set_Dati_Generatore uses the same bracket.
        MD_GlobalVar.Load_Page_Generatori = True
        myFr.ComboBox37.SelectedIndex = 0
        System.Windows.Forms.Application.DoEvents()
        MD_GlobalVar.Load_Page_Generatori = False
        PosizionaElemento_P1(0, 4, 2, 1, myFr.GroupBox220, True, 0)
        'Potenza utile efficace
        myFr.GroupBox170.Text = Mes(810)
        myFr.TextBox145.Text = String.Format(Mes(412), 0)
        myFr.TextBox145.ReadOnly = True
        myFr.Label117.Text = Mes(118)
        PosizionaElemento_P1(2, 4, 3, 1, myFr.GroupBox170, True, 0)
        'Dati Integrato
        PosizionaElemento_P1(5, 4, 2, 1, myFr.GroupBox181, True, 0)
        'Pulsante Integrato
        PosizionaBottone(5, 4, myFr.Button6)
        'Tempo accensione
        myFr.GroupBox114.Text = Mes(689)
        myFr.ComboBox42.Items.Clear()
        ' 22 entries, " 3" to " 24", so an entry's index is its value minus 3, the offset
        ' Set_Dati_Generatore applies to tempo_accensione. The default is the last entry, 24.
        ' Get_Dati_Generatore falls back to that same entry when the box text is empty.
        For Ind = 0 To 21
            myFr.ComboBox42.Items.Add(Str(Ind + 3))
        Next
        myFr.ComboBox42.SelectedIndex = myFr.ComboBox42.Items.Count - 1
        myFr.Label37.Text = Mes(113)
        PosizionaElemento_P1(7, 4, 2, 1, myFr.GroupBox114, True, 0)
        'Generatore (Data input)
        myFr.GroupBox99.Text = Mes(660)
        myFr.TextBox74.Text = ""
        PosizionaElemento_P1(0, 5, 3, 1, myFr.GroupBox99, True, 0)
        myFr.GroupBox100.Text = Mes(661)
        myFr.TextBox75.Text = ""
        PosizionaElemento_P1(3, 5, 3, 1, myFr.GroupBox100, True, 0)
        myFr.GroupBox101.Text = Mes(662)
        myFr.TextBox76.Text = ""
        PosizionaElemento_P1(6, 5, 3, 1, myFr.GroupBox101, True, 0)
        myFr.GroupBox96.Text = Mes(663)
        myFr.ComboBox23.Items.Clear()
        For Ind = 0 To 6
            myFr.ComboBox23.Items.Add(Mes(750 + Ind))
        Next
        myFr.ComboBox23.SelectedIndex = 0
        PosizionaElemento_P1(0, 6, 3, 1, myFr.GroupBox96, True, 0)
        myFr.GroupBox105.Text = Mes(669)
        myFr.TextBox78.Text = String.Format(Mes(412), 0)
        myFr.Label69.Text = Mes(118)
        PosizionaElemento_P1(3, 6, 3, 1, myFr.GroupBox105, True, 0)
        myFr.GroupBox104.Text = Mes(667)
        myFr.ComboBox27.Items.Clear()
        ' Values 0–100, so index and number coincide, and the default index 70 shows 70.
        ' Set_Dati_Generatore selects T_Eserc_TermV and T_Nomi_TermV directly as indices into this
        ' list and ComboBox32.
        For Ind = 0 To 100
            myFr.ComboBox27.Items.Add(Str(Ind))
        Next
        myFr.ComboBox27.SelectedIndex = 70
        myFr.Label59.Text = Mes(135)
        PosizionaElemento_P1(6, 6, 3, 1, myFr.GroupBox104, True, 0)
        myFr.GroupBox106.Text = Mes(670)
        myFr.TextBox79.Text = String.Format(Mes(412), 0)
        myFr.Label63.Text = Mes(137)
        PosizionaElemento_P1(0, 7, 3, 1, myFr.GroupBox106, True, 0)
        myFr.GroupBox107.Text = Mes(671)
        myFr.TextBox80.Text = String.Format(Mes(412), 0)
        myFr.Label105.Text = Mes(137)
        PosizionaElemento_P1(6, 6, 3, 1, myFr.GroupBox104, True, 0)
        PosizionaElemento_P1(3, 7, 3, 1, myFr.GroupBox107, True, 0)
        myFr.GroupBox137.Text = Mes(668)
        myFr.ComboBox32.Items.Clear()
        For Ind = 0 To 100
            myFr.ComboBox32.Items.Add(Str(Ind))
        Next
        myFr.ComboBox32.SelectedIndex = 70
        myFr.Label60.Text = Mes(135)
        PosizionaElemento_P1(6, 7, 3, 1, myFr.GroupBox137, True, 0)
        myFr.GroupBox109.Text = Mes(673)
        myFr.TextBox82.Text = String.Format(Mes(412), 0)
        myFr.Label64.Text = Mes(121)
        PosizionaElemento_P1(0, 8, 3, 1, myFr.GroupBox109, True, 0)
        myFr.GroupBox95.Text = Mes(665)
        myFr.ComboBox22.Items.Clear()
        For Ind = 0 To 2
            myFr.ComboBox22.Items.Add(Mes(780 + Ind))
        Next
        myFr.ComboBox22.SelectedIndex = 0
        PosizionaElemento_P1(3, 8, 3, 1, myFr.GroupBox95, True, 0)
        myFr.GroupBox110.Text = Mes(674)
        myFr.TextBox83.Text = String.Format(Mes(412), 0)
        myFr.Label62.Text = Mes(135)
        PosizionaElemento_P1(6, 8, 3, 1, myFr.GroupBox110, True, 0)
        '
        myFr.GroupBox94.Text = Mes(664) 'Calcolo Nuovo Rendimento
        PosizionaElemento_P1(0, 9, 3, 1, myFr.GroupBox94, True, 0)
        myFr.GroupBox196.Text = Mes(769)
        myFr.GroupBox196.Visible = True
        myFr.TextBox147.Text = String.Format(Mes(412), 0)
        PosizionaElemento_P1(3, 9, 3, 1, myFr.GroupBox196, True, 0)
        'Rendimento generatore
        myFr.GroupBox111.Text = Mes(675)
        myFr.TextBox84.Text = String.Format(Mes(412), 0)
        myFr.TextBox84.ReadOnly = True
        myFr.Label65.Text = Mes(137)
        PosizionaElemento_P1(7, 9, 2, 1, myFr.GroupBox111, True, 0)
        'Termovettore
        myFr.GroupBox103.Text = Mes(666)
        myFr.ComboBox26.Items.Clear()
        For Ind = 0 To 1
            myFr.ComboBox26.Items.Add(Mes(760 + Ind))
        Next
        myFr.ComboBox26.SelectedIndex = 0
        PosizionaElemento_P1(0, 10, 3, 1, myFr.GroupBox103, True, 0)
    End Sub
    Private Sub Load_Dati_H2O_Sanitaria(ByRef myFr As FormMain)
        Dim Ind As Integer
        '
        ' Carica pagina 10 H2O Sanitaria
        myFr.TabPage10.Text = Mes(606)
        myFr.GroupBox207.Text = Mes(602)
        myFr.GroupBox212.Text = Mes(603)
        myFr.GroupBox175.Text = Mes(605)
        'Gruppo tipo calcolo
        myFr.GroupBox143.Text = Mes(570)
        myFr.GroupBox143.Visible = True
        myFr.TextBox155.Text = String.Format(Mes(412), 0)
        ' Four consumption methods; only index 3 enables TextBox155 for manual input (see
        ' ImpostaTipo_Consumo_Volumetrico). The chosen index is saved in the low byte of
        ' TipoVolumiAcqua, not in a field of its own.
        myFr.ComboBox44.Items.Clear()
        For Ind = 0 To 3
            myFr.ComboBox44.Items.Add(Mes(1050 + Ind))
        Next
        myFr.ComboBox44.SelectedIndex = 0
        myFr.Label139.Text = Mes(1011)
        PosizionaElemento_W_P1(0, 0, 5, 1, myFr.GroupBox143, True, 1)

        '
        ' Calcolo P.Uti Eff.
        '
        myFr.GroupBox214.Text = Mes(579)
        myFr.GroupBox214.Visible = True
        myFr.TextBox156.Text = String.Format(Mes(412), 0)
        myFr.Label144.Text = Mes(134)
        PosizionaElemento_P1(5, 0, 2, 1, myFr.GroupBox214, True, 1)
        'Gruppo Volume Acumulo
        myFr.GroupBox199.Text = Mes(571)
        myFr.GroupBox199.Visible = True
        myFr.TextBox149.Text = String.Format(Mes(412), 0)
        myFr.Label140.Text = Mes(115)
        PosizionaElemento_P1(7, 0, 2, 1, myFr.GroupBox199, True, 1)
        'Gruppo temperature D'Acqua
        myFr.GroupBox144.Text = Mes(572)
        myFr.GroupBox144.Visible = True
        myFr.ComboBox39.Items.Clear()
        ' Inlet temperatures 0–50, index equal to value, default 15. Both Set_Dati_Generatore and
        ' Set_Dati_H2O_Sanitaria select T_IN_H2OSani directly as the index.
        For Ind = 0 To 50
            myFr.ComboBox39.Items.Add(Str(Ind))
        Next
        myFr.ComboBox39.SelectedIndex = 15
        myFr.Label66.Text = Mes(135)
        PosizionaElemento_P1(0, 1, 2, 1, myFr.GroupBox144, True, 1)
        myFr.GroupBox145.Text = Mes(573)
        myFr.GroupBox145.Visible = True
        myFr.ComboBox40.Items.Clear()
        ' Outlet temperatures 25–90 (66 entries), so index = value − 25. The default index 15 is
        ' 40, the same value the Set routines use when the stored outlet temperature is below 25.
        For Ind = 25 To 90
            myFr.ComboBox40.Items.Add(Str(Ind))
        Next
        myFr.ComboBox40.SelectedIndex = 15
        myFr.Label104.Text = Mes(135)
        PosizionaElemento_P1(2, 1, 2, 1, myFr.GroupBox145, True, 1)
        'Gruppo fabbisogno di Calore GiornalieroME
        myFr.GroupBox179.Text = Mes(574)
        myFr.GroupBox179.Visible = True
        myFr.TextBox115.Text = String.Format(Mes(412), 0)
        myFr.TextBox115.ReadOnly = True
        myFr.Label128.Text = Mes(120)
        PosizionaElemento_P1(7, 1, 2, 1, myFr.GroupBox179, True, 1)
        'Gruppo Sup. Collettori
        myFr.GroupBox197.Text = Mes(575)
        myFr.GroupBox197.Visible = True
        myFr.TextBox148.Text = String.Format(Mes(412), 0)
        myFr.Label138.Text = Mes(134)
        PosizionaElemento_P1(0, 0, 2, 1, myFr.GroupBox197, True, 1)
        'Gruppo inclinazione Collettori
        myFr.GroupBox200.Text = Mes(576)
        myFr.GroupBox200.Visible = True
        myFr.TextBox150.Text = String.Format(Mes(412), 0)
        myFr.Label141.Text = Mes(1007)
        PosizionaElemento_P1(2, 0, 2, 1, myFr.GroupBox200, True, 1)
        myFr.GroupBox201.Text = Mes(577)
        myFr.GroupBox201.Visible = True
        myFr.TextBox151.Text = String.Format(Mes(412), 0)
        myFr.Label142.Text = Mes(1007)
        PosizionaElemento_P1(4, 0, 2, 1, myFr.GroupBox201, True, 1)
        'Imposta efficianza Globale annuale
        myFr.GroupBox203.Text = Mes(580)
        myFr.GroupBox203.Visible = True
        myFr.TextBox154.Text = String.Format(Mes(412), 0)
        PosizionaElemento_P1(0, 1, 2, 1, myFr.GroupBox203, True, 1)
        myFr.GroupBox213.Text = Mes(590)
        myFr.GroupBox213.Visible = True
        myFr.ComboBox51.Items.Clear()
        For Ind = 0 To 2
            myFr.ComboBox51.Items.Add(Mes(591 + Ind))
        Next
        myFr.ComboBox51.SelectedIndex = 0
        PosizionaElemento_P1(2, 1, 2, 1, myFr.GroupBox213, True, 1)
        myFr.GroupBox206.Text = Mes(583)
        myFr.GroupBox206.Visible = True
        myFr.TextBox152.Text = String.Format(Mes(412), 0)
        myFr.Label147.Text = Mes(129)
        PosizionaElemento_P1(4, 1, 2, 1, myFr.GroupBox206, True, 1)
        myFr.GroupBox211.Text = Mes(584)
        myFr.GroupBox211.Visible = True
        myFr.TextBox157.Text = String.Format(Mes(412), 0)
        PosizionaElemento_P1(6, 1, 1, 1, myFr.GroupBox211, True, 1)
        'Combo Box Box di acumulo
        myFr.GroupBox205.Text = Mes(582)
        myFr.GroupBox205.Visible = True
        myFr.ComboBox50.Items.Clear()
        ' Storage values 50–75 formatted with Mes(412), so index = value − 50.
        ' Get_Dati_H2O_Sanitaria parses the box text and saves 75 when it is empty.
        For Ind = 50 To 75
            myFr.ComboBox50.Items.Add(String.Format(Mes(412), Ind))
        Next
        myFr.ComboBox50.SelectedIndex = 0
        myFr.Label146.Text = Mes(1009)
        PosizionaElemento_P1(7, 1, 2, 1, myFr.GroupBox205, True, 1)

        'Gruppo porzione fonte energetica rinnovabile
        myFr.GroupBox204.Text = Mes(581)
        ' The group is hidden, but ComboBox38 (0–100, default 50) still carries Portata_fluido.
        ' Set_Dati_H2O_Sanitaria selects it by value and Get_Dati_H2O_Sanitaria parses its text.
        myFr.GroupBox204.Visible = False
        myFr.ComboBox38.Items.Clear()
        For Ind = 0 To 100
            myFr.ComboBox38.Items.Add(Str(Ind))
        Next
        myFr.ComboBox38.SelectedIndex = 50
        myFr.Label145.Text = Mes(1008)

        myFr.GroupBox175.Visible = True
        PosizionaElemento_P1S(4, 2, 5, 6.5, myFr.GroupBox175, True, 1)

        'Gruppo Portata
        myFr.GroupBox202.Text = Mes(578)
        myFr.GroupBox202.Visible = True
        myFr.ComboBox8.Items.Clear()
        ' Twelve surface entries. Indices 0–10 match the eleven values of Vettore_Riflettanza, and
        ' index 11 is the manual choice that Imposta_riflettanza leaves editable.
        For Ind = 0 To 11
            myFr.ComboBox8.Items.Add(Mes(980 + Ind))
        Next
        myFr.ComboBox8.SelectedIndex = 0
        myFr.TextBox153.Text = String.Format(Mes(412), 0)
        PosizionaElemento_W_P1(0, 2, 4, 1, myFr.GroupBox202, True, 1)

        myFr.Button2.Visible = True
        PosizionaBottone_POL_P1(3, 4, myFr.Button2)
        Compila_Grilgia_Risultati_H2O_INIT(myFr.DataGridView10, Nothing)
        ' These three helpers run only after ComboBox51, ComboBox44 and ComboBox8 have selections
        ' set above. Imposta_riflettanza indexes Vettore_Riflettanza with the ComboBox8 index,
        ' which would be out of range at −1.
        Imposta_Tipologia_Panello(myFr)
        ImpostaTipo_Consumo_Volumetrico(myFr)
        Imposta_riflettanza(myFr)

    End Sub
    Private Sub Load_Opzioni_Report(ByVal MyFr As FormMain)
        '
        ' Carica pagina Opzioni della stampa
        '
        MyFr.TabPage5.Text = Mes(558) 'Pagina Opzioni Report
        '
        'Edificio Nuovo
        MyFr.GroupBox141.Text = Mes(545)
        ' RadioButton1 starts checked. Get_Opzioni_Report maps the three buttons to EdificioNuovo
        ' 0, 1 and 2.
        MyFr.RadioButton1.Text = Mes(546)
        MyFr.RadioButton1.Checked = True
        MyFr.RadioButton2.Text = Mes(547)
        MyFr.RadioButton2.Checked = False
        MyFr.RadioButton3.Text = Mes(548) + vbLf + Mes(549)
        MyFr.RadioButton3.Checked = False
        PosizionaElemento_P1_B(0, 0, 9, 3, MyFr.GroupBox141)
        '
        'Riporta tipologia edificio
        MyFr.GroupBox142.Text = Mes(550)
        ' CheckBox4 drives IdTipologiaEdilizia (1 when checked) and OpzioniTipologia(0).
        ' CheckBox5–7 map only to OpzioniTipologia(1)–(3).
        MyFr.CheckBox4.CheckState = CheckState.Unchecked
        MyFr.CheckBox4.Text = Mes(551) + vbLf + Mes(552) + vbLf + Mes(553)
        MyFr.CheckBox5.CheckState = CheckState.Unchecked
        MyFr.CheckBox5.Text = Mes(554)
        MyFr.CheckBox6.CheckState = CheckState.Unchecked
        MyFr.CheckBox6.Text = Mes(555)
        MyFr.CheckBox7.CheckState = CheckState.Unchecked
        MyFr.CheckBox7.Text = Mes(556) + vbLf + Mes(557)
        PosizionaElemento_P1_B(0, 3, 9, 4, MyFr.GroupBox142)
    End Sub
    Private Sub Load_Risultati_Edificio(ByVal MyFr As FormMain)
        '
        ' Carica Pagina 6 Risultati
        '
        MyFr.TabPage6.Text = Mes(685) 'Pagina Risulati Edificio
        MyFr.GroupBox195.Text = ""
        '
        'Gruppo 1: Superficie Utile
        '
        MyFr.GroupBox215.Text = Mes(728)
        MyFr.TextBox158.Text = String.Format(Mes(412), 0)
        MyFr.Label148.Text = Mes(134)
        ' The results page places its left-hand groups with the shorter PosizionaElemento helper
        ' and its bottom row with PosizionaElemento_P2.
        PosizionaElemento(1, 0, 1, MyFr.GroupBox215, 1)
        '
        ' GRUPPO 2: SUPERFIFIE COMPLESSIVA DISPERDENTE CHIUSURA VERTICALE
        '
        MyFr.GroupBox146.Text = Mes(749) 'Sup Compl Dispe Chiu Ver
        MyFr.TextBox127.Text = String.Format(Mes(412), 0)
        MyFr.TextBox127.MaxLength = LUNGHEZZA_DATI_PROGETTO
        MyFr.Label109.Text = Mes(134)
        PosizionaElemento(1, 1, 1, MyFr.GroupBox146, 1)
        '
        ' GRUPPO 3 VOLUME COMPLESSIVO DISPERDENTE CHIUSURA VERTICALE
        '
        MyFr.GroupBox147.Text = Mes(747) 'Volume Compl Disp Chiu Verti
        MyFr.TextBox128.Text = String.Format(Mes(412), 0)
        MyFr.Label111.Text = Mes(112)
        PosizionaElemento(1, 2, 1, MyFr.GroupBox147, 1)
        MyFr.TextBox128.MaxLength = LUNGHEZZA_DATI_PROGETTO
        '
        'GRUPPO DI RAPPORTO SUPERFIFIE SU VOLUME DISP VERT
        '
        MyFr.GroupBox148.Text = Mes(748) 'Rapp Sup su Vol
        ' The surface-to-volume ratio box is read-only, yet Get_Risultati_Edificio_Sup_Vol parses
        ' it back into Rapporto_S_V. Set_Risultati_Edificio unlocks it only while writing.
        MyFr.TextBox129.ReadOnly = True
        MyFr.TextBox129.Text = String.Format(Mes(412), 0)
        MyFr.Label113.Text = Mes(131)
        PosizionaElemento(1, 3, 1, MyFr.GroupBox148, 1)
        MyFr.TextBox129.MaxLength = LUNGHEZZA_DATI_PROGETTO
        'Pulsante dati sup volumi
        PosizionaBottone_POL_P1(8, 0, MyFr.Button1)
        'Scritta Per effettuare il calcolo
        MyFr.Label32.Text = Mes(726) 'Per effettuare il calcolo bisogna aver reperito une "tipologia" Energetica tra le Risorse
        MyFr.Label32.ForeColor = Color.Tomato
        PosizionaControllo(0, 8, MyFr.Label32)
        'Gruppo consumi annui stagionali
        MyFr.GroupBox178.Text = Mes(709) 'consumi lettura acqua Gruppo Risultati Generale
        MyFr.Label103.Text = String.Format(Mes(412), 0)
        MyFr.Label122.Text = Mes(133)
        PosizionaElemento_P2(0, 7, 3, 1, MyFr.GroupBox178, True)
        'Risultati della classe Energeticva
        MyFr.GroupBox136.Text = Mes(710) 'Classe Energetica
        MyFr.Label85.Text = String.Format(Mes(412), 0)
        MyFr.Label85.BackColor = Color.LightSteelBlue
        PosizionaElemento_P2(3, 7, 3, 1, MyFr.GroupBox136, True)
        'Risultati Parmetri
        MyFr.GroupBox165.Text = Mes(711) 'Limite Legge'
        MyFr.Label100.Text = String.Format(Mes(412), 0)
        PosizionaElemento_P2(6, 7, 3, 1, MyFr.GroupBox165, True)
        'Check Box con i calcoli automatici
        MyFr.CheckBox10.Text = Mes(562)
        ' Automatic calculation starts checked. In that state
        ' Imposta_grafica_Calcolo_Automatico_SV disables TextBox158, TextBox127, TextBox128 and
        ' Button1. The Set and Get routines mirror the box into Flag_Calcolo_Automatico.
        MyFr.CheckBox10.CheckState = CheckState.Checked
        MyFr.CheckBox10.Font = Myfont
        'Cambia unita di misura
        CambiaUnitaMis_Tipologia(MyFr)
        'Compila Griglia Calcoli
        MyFr.DataGridView1.Font = Myfont
        ' CambiaUnitaMis_Tipologia, called just before, has switched the unit captions and
        ' MsR(424) and MsR(426) from the ComboBox5 index. This grid is then built with Myfont, the
        ' same font given to CheckBox10.
        Compila_Grilgia_Risultati_INIT(MyFr.DataGridView1, Nothing)
        'Legend
        MyFr.GroupBox208.Text = ""
        MyFr.GroupBox208.Font = MyFr.GroupBox50.Font
    End Sub
    Private Sub Load_Varibili_Progetto(ByVal MyFr As FormMain)
        Dim Ind As Integer
        '
        ' Carica pagina 6 Variabili
        '
        MyFr.TabPage14.Text = Mes(331) 'Variabili Progetto
        MyFr.GroupBox160.Text = Mes(418) 'Temp Progetto Inverno Int
        ' Unlike most boxes, these two start from the project's stored winter design temperatures
        ' instead of zero.
        MyFr.TextBox125.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Inv)
        MyFr.Label119.Text = Mes(135)
        PosizionaElemento_P1(0, 0, 2, 1, MyFr.GroupBox160, True, 0)
        MyFr.GroupBox161.Text = Mes(417) 'Temp Progetto Inverno Est
        MyFr.TextBox126.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Est)
        MyFr.Label121.Text = Mes(135)
        PosizionaElemento_P1(2, 0, 2, 1, MyFr.GroupBox161, True, 0)
        'Umididita di progetto
        MyFr.GroupBox90.Text = Mes(440) 'Umidita di Progetto
        ' Hidden and disabled, but TextBox72 still round-trips Umid_Interna through
        ' Set_Variabili_Progetto and Get_Variabili_Progetto.
        MyFr.GroupBox90.Enabled = False
        MyFr.GroupBox90.Visible = False
        MyFr.TextBox72.Text = String.Format(Mes(412), 0)
        MyFr.Label67.Text = Mes(137)
        PosizionaElemento_P1(4, 0, 2, 1, MyFr.GroupBox90, True, 0)
        'Tipo Calcolo Progetto
        MyFr.GroupBox186.Text = Mes(268) 'Tipo Calcolo Progetto
        MyFr.RadioButton4.Text = Mes(266)
        MyFr.RadioButton4.Checked = True
        MyFr.RadioButton5.Text = Mes(267)
        MyFr.RadioButton5.Checked = False
        MyFr.ComboBox48.Items.Clear()
        ' The twelve entries use keys 340–351, the same texts the climate page gives its month
        ' labels, so index 0–11 picks a month. The list stays disabled until
        ' Set_Variabili_Progetto selects RadioButton5 for a stored TipoCalcolo_Progetto of 0–11.
        For Ind = 0 To 11
            MyFr.ComboBox48.Items.Add(Mes(340 + Ind))
        Next
        MyFr.ComboBox48.SelectedIndex = 0
        MyFr.ComboBox48.Enabled = False
        PosizionaElemento_P1_B(0, 1, 6, 2, MyFr.GroupBox186)
    End Sub

#End Region


#Region "Funzioni Put e Get Dati Generatore"
    ''' <summary>
    ''' Copies page-one fields from STR_DatiE. The three combo choices are also mirrored into
    ''' ProgettoTemporaneo.IProgetto (IdClasse, Nabitative, IdDataLimiti), so both stores hold the
    ''' same index. Stored values are used unchanged as list indices.
    ''' </summary>
    Public Sub Set_Dati_Generali(ByVal MyFr As FormMain)
        '
        ' Setta pagina 1 
        '
        MyFr.TextBox42.Text = STR_DatiE.NomeEdificio
        MyFr.TextBox41.Text = STR_DatiE.ViaPiazza
        MyFr.TextBox40.Text = STR_DatiE.Numero_Civico
        MyFr.TextBox39.Text = STR_DatiE.Cap
        MyFr.TextBox37.Text = STR_DatiE.Localita
        MyFr.TextBox38.Text = STR_DatiE.Comune
        MyFr.TextBox36.Text = STR_DatiE.Provincia
        MyFr.TextBox18.Text = STR_DatiE.ConessioneDIA
        MyFr.TextBox35.Text = STR_DatiE.Anno_di_Costruzione
        MyFr.ComboBox5.SelectedIndex = STR_DatiE.TipologiaEdilizia
        ProgettoTemporaneo.IProgetto.IdClasse = MyFr.ComboBox5.SelectedIndex
        ' UnitàAbitative is the list index, which is one less than the displayed count.
        MyFr.ComboBox33.SelectedIndex = STR_DatiE.UnitàAbitative
        ProgettoTemporaneo.IProgetto.Nabitative = STR_DatiE.UnitàAbitative
        MyFr.ComboBox10.SelectedIndex = STR_DatiE.LimiteCalcolo
        ProgettoTemporaneo.IProgetto.IdDataLimiti = STR_DatiE.LimiteCalcolo
        MyFr.TextBox19.Text = STR_DatiE.nomeCommitente
        MyFr.TextBox20.Text = STR_DatiE.nomeProgettista
        MyFr.TextBox21.Text = STR_DatiE.nomeDirettoreLav
        MyFr.TextBox98.Text = STR_DatiE.nomeProgettista_Termico
        MyFr.TextBox51.Text = STR_DatiE.nomeDirettoreLav_Termico
        MyFr.TextBox32.Text = STR_DatiE.Note
    End Sub
    ''' <summary>
    ''' Mirror of Set_Dati_Generali. Text boxes are copied verbatim, with no trimming and no length
    ''' check beyond the MaxLength set by Load. Each combo's SelectedIndex, which is −1 when nothing
    ''' is chosen, goes to both STR_DatiE and ProgettoTemporaneo.IProgetto.
    ''' </summary>
    Private Sub Get_Dati_Generali(ByVal MyFr As FormMain)
        '
        ' Legge campi nella pagina 1
        '
        STR_DatiE.NomeEdificio = MyFr.TextBox42.Text
        STR_DatiE.ViaPiazza = MyFr.TextBox41.Text
        STR_DatiE.Numero_Civico = MyFr.TextBox40.Text
        STR_DatiE.Cap = MyFr.TextBox39.Text
        STR_DatiE.Localita = MyFr.TextBox37.Text
        STR_DatiE.Comune = MyFr.TextBox38.Text
        STR_DatiE.Provincia = MyFr.TextBox36.Text
        STR_DatiE.ConessioneDIA = MyFr.TextBox18.Text
        STR_DatiE.Anno_di_Costruzione = MyFr.TextBox35.Text
        '
        STR_DatiE.TipologiaEdilizia = MyFr.ComboBox5.SelectedIndex
        ProgettoTemporaneo.IProgetto.IdClasse = MyFr.ComboBox5.SelectedIndex
        '
        STR_DatiE.UnitàAbitative = MyFr.ComboBox33.SelectedIndex
        ProgettoTemporaneo.IProgetto.Nabitative = MyFr.ComboBox33.SelectedIndex
        STR_DatiE.LimiteCalcolo = MyFr.ComboBox10.SelectedIndex
        ProgettoTemporaneo.IProgetto.IdDataLimiti = MyFr.ComboBox10.SelectedIndex
        STR_DatiE.nomeCommitente = MyFr.TextBox19.Text
        STR_DatiE.nomeProgettista = MyFr.TextBox20.Text
        STR_DatiE.nomeDirettoreLav = MyFr.TextBox21.Text
        STR_DatiE.nomeProgettista_Termico = MyFr.TextBox98.Text
        STR_DatiE.nomeDirettoreLav_Termico = MyFr.TextBox51.Text
        STR_DatiE.Note = MyFr.TextBox32.Text

    End Sub
    ''' <summary>
    ''' Pushes climate data from ProgettoTemporaneo.IProgetto into page two. Two indices are
    ''' normalised before use: the wind zone is raised to at least 1, and the wind direction is
    ''' capped at the list end. The corrected values are written back into the project, so calling
    ''' this routine can change stored data. The heating duration is matched by its formatted text
    ''' rather than by number.
    ''' </summary>
    Public Sub Set_Dati_Climatici(ByVal MyFr As FormMain)
        '
        ' Setta dati Incserisce variabili
        '
        MyFr.ComboBox14.SelectedIndex = ProgettoTemporaneo.IProgetto.zona_clima
        MyFr.ComboBox15.SelectedIndex = ProgettoTemporaneo.IProgetto.IdZonaGeo
        MyFr.TextBox22.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.altezza_slm)
        ' Latitude and longitude are written without any formatting, unlike the Mes(412) values
        ' around them. Get_Dati_Climatici likewise stores the box text as it stands.
        MyFr.TextBox28.Text = ProgettoTemporaneo.IProgetto.lat_gradi
        MyFr.TextBox29.Text = ProgettoTemporaneo.IProgetto.lat_primi
        MyFr.TextBox34.Text = ProgettoTemporaneo.IProgetto.lon_gradi
        MyFr.TextBox30.Text = ProgettoTemporaneo.IProgetto.lon_primi
        ' 
        ' La zona di vneto di prog viene recuperata da data base assicurandosi che
        ' non vi sia un valore relativo ad un cella vuota, per cui per sicurezza 
        ' risectto
        If ProgettoTemporaneo.IProgetto.IdZonaVento < 1 Then
            ProgettoTemporaneo.IProgetto.IdZonaVento = 1
        End If
        ' ComboBox35 index = zone − 1, so zone 3 selects index 2, the entry " 3". A stored 0 was
        ' raised to 1 just above and selects " 1".
        MyFr.ComboBox35.SelectedIndex = ProgettoTemporaneo.IProgetto.IdZonaVento - 1
        '
        ' La velocita del vento viene letta dall'archivio comuni
        MyFr.TextBox48.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.vel_vento)
        MyFr.ComboBox34.SelectedIndex = ProgettoTemporaneo.IProgetto.Id_vento_Schermo
        '
        ' L'indice della direzione del vento viene limitato per sicurezza
        If ProgettoTemporaneo.IProgetto.dir_vento > MyFr.ComboBox16.Items.Count - 1 Then
            ProgettoTemporaneo.IProgetto.dir_vento = MyFr.ComboBox16.Items.Count - 1
        End If
        ' With eight directions, a stored 9 becomes 7 in the project and selects the last entry.
        MyFr.ComboBox16.SelectedIndex = ProgettoTemporaneo.IProgetto.dir_vento
        'Categoria del terreno passata come numero index 0,1,2
        MyFr.ComboBox6.SelectedIndex = ProgettoTemporaneo.IProgetto.IdCatTerreno
        ' The saved conductivity is written after the category index. TextBox49 therefore shows
        ' cond_terreno as stored, not the table value Imposta_Conduttivita_terreno would give for
        ' that category.
        MyFr.TextBox49.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.cond_terreno)
        MyFr.TextBox50.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.temp_terreno)
        ' T_conv_inv goes to a label inside the hidden GroupBox81, not to a text box.
        MyFr.Label48.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_conv_inv)
        MyFr.TextBox52.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Max_Inv)
        MyFr.TextBox64.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Max_Est)
        'Gradi giorno deg C day
        MyFr.TextBox53.Text = String.Format(Mes(410), ProgettoTemporaneo.IProgetto.gradi_giorno)
        ' 
        ' Durata del riscaldamento in giorni
        Select Case Trim(String.Format(Mes(410), ProgettoTemporaneo.IProgetto.Durata_riscaldamento))
            ' Durata_riscaldamento is formatted with Mes(410), trimmed, and compared as text with
            ' six known durations, each tied to one list index. Example: 137 becomes "137" and
            ' selects index 2. A stored 150, or any value whose formatted text is not exactly one
            ' of these strings, falls to Case Else.
            Case "105"
                MyFr.ComboBox31.SelectedIndex = 0
            Case "121"
                MyFr.ComboBox31.SelectedIndex = 1
            Case "137"
                MyFr.ComboBox31.SelectedIndex = 2
            Case "166"
                MyFr.ComboBox31.SelectedIndex = 3
            Case "183"
                MyFr.ComboBox31.SelectedIndex = 4
            Case "200"
                MyFr.ComboBox31.SelectedIndex = 5
            Case Else
                ' −1 clears the selection. A following Get_Dati_Climatici then stores 105, the
                ' first duration, for this project.
                MyFr.ComboBox31.SelectedIndex = -1
        End Select
        ' 
        ' Temperature medie mensili
        MyFr.TextBox54.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(0))
        ' Months are T_media_mese(0)–(11) in January-to-December label order, but the text boxes
        ' are not numbered in sequence. The order is TextBox54, TextBox86–91, then TextBox96, 95,
        ' 94, 93 and 92 for August to December. Get_Dati_Climatici reads the same pairs.
        MyFr.TextBox86.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(1))
        MyFr.TextBox87.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(2))
        MyFr.TextBox88.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(3))
        MyFr.TextBox89.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(4))
        MyFr.TextBox90.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(5))
        MyFr.TextBox91.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(6))
        MyFr.TextBox96.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(7))
        MyFr.TextBox95.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(8))
        MyFr.TextBox94.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(9))
        MyFr.TextBox93.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(10))
        MyFr.TextBox92.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(11))
    End Sub
    ''' <summary>
    ''' Reads page two back into ProgettoTemporaneo.IProgetto. Each numeric box follows one pattern.
    ''' Empty text first becomes a formatted zero in the box. The text is then parsed with CDbl,
    ''' formatted with Mes(412) (or Mes(410)) and parsed again, so the stored double keeps only what
    ''' that format's text keeps. Non-numeric text makes CDbl throw; only empty text is replaced.
    ''' </summary>
    Private Sub Get_Dati_Climatici(ByVal MyFr As FormMain)
        '
        ' Legge e setta dati 
        '
        ProgettoTemporaneo.IProgetto.zona_clima = MyFr.ComboBox14.SelectedIndex
        ProgettoTemporaneo.IProgetto.IdZonaGeo = MyFr.ComboBox15.SelectedIndex
        ' The empty-box refill writes into the form itself, so after a Get the user sees the zero
        ' that was saved.
        If MyFr.TextBox22.Text = "" Then
            MyFr.TextBox22.Text = String.Format(Mes(412), 0)
        Else
        End If
        '
        ProgettoTemporaneo.IProgetto.altezza_slm = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox22.Text)))
        '
        If MyFr.TextBox28.Text = "" Then
            MyFr.TextBox28.Text = String.Format(Mes(410), 0)
        Else
        End If
        ' Latitude degrees and minutes are assigned as the box text. An empty box is first given a
        ' zero formatted with Mes(410).
        ProgettoTemporaneo.IProgetto.lat_gradi = MyFr.TextBox28.Text
        '
        If MyFr.TextBox29.Text = "" Then
            MyFr.TextBox29.Text = String.Format(Mes(410), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.lat_primi = MyFr.TextBox29.Text
        '
        If MyFr.TextBox34.Text = "" Then
            MyFr.TextBox34.Text = String.Format(Mes(410), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.lon_gradi = MyFr.TextBox34.Text
        '
        If MyFr.TextBox30.Text = "" Then
            MyFr.TextBox30.Text = String.Format(Mes(410), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.lon_primi = MyFr.TextBox30.Text
        '
        If MyFr.TextBox35.Text = "" Then
            MyFr.TextBox35.Text = String.Format(Mes(410), 0)
        Else
        End If
        ' Inverse of the minus one in Set_Dati_Climatici. With nothing selected, −1 + 1 stores
        ' zone 0, which the next Set_Dati_Climatici raises to 1.
        ProgettoTemporaneo.IProgetto.IdZonaVento = (MyFr.ComboBox35.SelectedIndex) + 1
        '
        If MyFr.TextBox48.Text = "" Then
            MyFr.TextBox48.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.vel_vento = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox48.Text)))
        '
        ProgettoTemporaneo.IProgetto.Id_vento_Schermo = MyFr.ComboBox34.SelectedIndex
        '
        ProgettoTemporaneo.IProgetto.dir_vento = MyFr.ComboBox16.SelectedIndex
        'Proprieta del terreno
        ProgettoTemporaneo.IProgetto.IdCatTerreno = MyFr.ComboBox6.SelectedIndex
        If MyFr.TextBox49.Text = "" Then
            ' An empty conductivity box takes the first table value, 1.5, instead of zero.
            MyFr.TextBox49.Text = String.Format(Mes(412), Vettore_Conduttivita_terreno(0))
        Else
        End If
        ProgettoTemporaneo.IProgetto.cond_terreno = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox49.Text)))
        '
        If MyFr.TextBox50.Text = "" Then
            MyFr.TextBox50.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.temp_terreno = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox50.Text)))
        ' 
        ProgettoTemporaneo.IProgetto.T_conv_inv = MyFr.Label48.Text
        '
        If MyFr.TextBox52.Text = "" Then
            MyFr.TextBox52.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_Max_Inv = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox52.Text)))
        '
        If MyFr.TextBox64.Text = "" Then
            MyFr.TextBox64.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_Max_Est = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox64.Text)))
        '
        If MyFr.TextBox53.Text = "" Then
            MyFr.TextBox53.Text = String.Format(Mes(410), 0)
        Else
        End If
        ' Degree-days use Mes(410) rather than Mes(412), both when refilling an empty box and in
        ' the parse round trip.
        ProgettoTemporaneo.IProgetto.gradi_giorno = CDbl(String.Format(Mes(410), CDbl(MyFr.TextBox53.Text)))
        '
        ' Durata del riscaldamento in giorni
        '
        Select Case MyFr.ComboBox31.SelectedIndex
            ' Maps the list index to heating days, and each branch reselects the same index. Case
            ' Else (no selection) saves 105 and leaves the list unselected, for example after
            ' Set_Dati_Climatici met an unknown duration.
            Case 0
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 105
                MyFr.ComboBox31.SelectedIndex = 0
            Case 1
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 121
                MyFr.ComboBox31.SelectedIndex = 1
            Case 2
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 137
                MyFr.ComboBox31.SelectedIndex = 2
            Case 3
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 166
                MyFr.ComboBox31.SelectedIndex = 3
            Case 4
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 183
                MyFr.ComboBox31.SelectedIndex = 4
            Case 5
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 200
                MyFr.ComboBox31.SelectedIndex = 5
            Case Else
                ProgettoTemporaneo.IProgetto.Durata_riscaldamento = 105
                MyFr.ComboBox31.SelectedIndex = -1
        End Select
        '
        ' Temperature medie mensili
        '
        If MyFr.TextBox54.Text = "" Then
            MyFr.TextBox54.Text = String.Format(Mes(412), 0)
        Else
        End If
        ' Example for January: an empty TextBox54 becomes the Mes(412) zero, and T_media_mese(0)
        ' is then set to 0.
        ProgettoTemporaneo.IProgetto.T_media_mese(0) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox54.Text)))
        '
        If MyFr.TextBox86.Text = "" Then
            MyFr.TextBox86.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(1) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox86.Text)))
        '
        If MyFr.TextBox87.Text = "" Then
            MyFr.TextBox87.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(2) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox87.Text)))
        '
        If MyFr.TextBox88.Text = "" Then
            MyFr.TextBox88.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(3) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox88.Text)))
        '
        If MyFr.TextBox89.Text = "" Then
            MyFr.TextBox89.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(4) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox89.Text)))
        '
        If MyFr.TextBox90.Text = "" Then
            MyFr.TextBox90.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(5) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox90.Text)))
        '
        If MyFr.TextBox91.Text = "" Then
            MyFr.TextBox91.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(6) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox91.Text)))
        '
        If MyFr.TextBox96.Text = "" Then
            MyFr.TextBox96.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(7) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox96.Text)))
        '
        If MyFr.TextBox95.Text = "" Then
            MyFr.TextBox95.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(8) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox95.Text)))
        '
        If MyFr.TextBox94.Text = "" Then
            MyFr.TextBox94.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(9) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox94.Text)))
        '
        If MyFr.TextBox93.Text = "" Then
            MyFr.TextBox93.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(10) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox93.Text)))
        '
        If MyFr.TextBox92.Text = "" Then
            MyFr.TextBox92.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_media_mese(11) = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox92.Text)))
        '
    End Sub
    ''' <summary>
    ''' Pushes the province choices, exposure corrections and exposure grid for page three. The two
    ''' province indices are selected directly, so each stored value must be −1 or fall within the
    ''' lists built by Load_Dati_Irradianza, where index 0 is the placeholder.
    ''' </summary>
    Public Sub Set_Dati_Irradianza(ByVal MyFr As FormMain)
        '
        ' Setta dati Tab 3 Irradainza
        '
        '
        MyFr.ComboBox9.SelectedIndex = ProgettoTemporaneo.IProgetto.IdProv1
        MyFr.ComboBox17.SelectedIndex = ProgettoTemporaneo.IProgetto.IdProv2
        ' Read-only is lifted around the writes and restored afterwards. The eight boxes end in
        ' the same read-only state Load_Dati_Irradianza gave them.
        MyFr.TextBox56.ReadOnly = False : MyFr.TextBox57.ReadOnly = False
        MyFr.TextBox58.ReadOnly = False : MyFr.TextBox59.ReadOnly = False
        MyFr.TextBox60.ReadOnly = False : MyFr.TextBox61.ReadOnly = False
        MyFr.TextBox62.ReadOnly = False : MyFr.TextBox63.ReadOnly = False
        'Gruppo dei Fattori Riduttivi il metodo è parziale in quanto carica solo non modifica
        MyFr.TextBox56.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(0))
        MyFr.TextBox57.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(1))
        MyFr.TextBox58.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(2))
        MyFr.TextBox59.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(3))
        MyFr.TextBox60.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(4))
        MyFr.TextBox61.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(5))
        MyFr.TextBox62.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(6))
        MyFr.TextBox63.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(7))
        MyFr.TextBox56.ReadOnly = True : MyFr.TextBox57.ReadOnly = True
        MyFr.TextBox58.ReadOnly = True : MyFr.TextBox59.ReadOnly = True
        MyFr.TextBox60.ReadOnly = True : MyFr.TextBox61.ReadOnly = True
        MyFr.TextBox62.ReadOnly = True : MyFr.TextBox63.ReadOnly = True
        ' Every Set clears the exposure-correction switch in both the project and CheckBox3,
        ' whatever value was saved.
        ProgettoTemporaneo.IProgetto.Usa_Correzione_ESP = 0
        MyFr.CheckBox3.CheckState = CheckState.Unchecked
        'Aggiorna griglia habitat
        libraryIrradianza.Set_Dati_GrigliaIrradianza(MyFr.DataGridView5)
    End Sub
    ''' <summary>
    ''' Reads page three: the province indices, then the correction switch, then the grid through
    ''' libraryIrradianza.Get_Dati_GrigliaIrradianza. The exposure-correction text boxes are not
    ''' read back.
    ''' </summary>
    Private Sub Get_Dati_Irradianza(ByVal MyFr As FormMain)
        '
        ' Legge dati Tab 3 Irradainza
        '
        ProgettoTemporaneo.IProgetto.IdProv1 = MyFr.ComboBox9.SelectedIndex
        ProgettoTemporaneo.IProgetto.IdProv2 = MyFr.ComboBox17.SelectedIndex
        ' Only Unchecked gives 0. Checked and Indeterminate both give 1, and the box is forced to
        ' Checked so the display matches.
        If MyFr.CheckBox3.CheckState = CheckState.Unchecked Then
            ProgettoTemporaneo.IProgetto.Usa_Correzione_ESP = 0
            MyFr.CheckBox3.CheckState = CheckState.Unchecked
        Else
            ProgettoTemporaneo.IProgetto.Usa_Correzione_ESP = 1
            MyFr.CheckBox3.CheckState = CheckState.Checked
        End If
        'Legge dati dalla multiplotto esposizione
        libraryIrradianza.Get_Dati_GrigliaIrradianza(MyFr.DataGridView5)
    End Sub
    ''' <summary>
    ''' Shows the design temperatures and humidity, then the calculation type held in
    ''' STR_DatiE.TipoCalcolo_Progetto. A value of 12 means RadioButton4 with no month; 0–11 means
    ''' RadioButton5 with that month selected in ComboBox48. Imposta_Messaggi_TipoCalcolo runs last,
    ''' so the radio buttons and list are already set when it runs.
    ''' </summary>
    Public Sub Set_Variabili_Progetto(ByVal MyFr As FormMain)
        '
        ' Setta temperature temperatura dei vavriabili di progetto
        '
        MyFr.TextBox125.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Inv)
        MyFr.TextBox126.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Est)
        MyFr.TextBox72.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Umid_Interna)
        'Gruppo Puglia
        If STR_DatiE.TipoCalcolo_Progetto = 12 Then
            ' 12 is one past the last month index, so it can never collide with a ComboBox48
            ' selection.
            STR_DatiE.TipoCalcolo_Progetto = 12
            MyFr.ComboBox48.Enabled = False
            MyFr.ComboBox48.SelectedIndex = -1
            MyFr.RadioButton4.Checked = True
        ElseIf STR_DatiE.TipoCalcolo_Progetto > -1 And STR_DatiE.TipoCalcolo_Progetto < 12 Then
            ' The stored type is used directly as the month index, e.g. 0 selects the first month.
            MyFr.ComboBox48.SelectedIndex = STR_DatiE.TipoCalcolo_Progetto
            MyFr.ComboBox48.Enabled = True
            MyFr.RadioButton5.Checked = True
        Else
            ' Any other value, negative or above 12, is normalised to 12 in STR_DatiE, so calling
            ' Set may rewrite the stored type.
            STR_DatiE.TipoCalcolo_Progetto = 12
            MyFr.RadioButton4.Checked = True
            MyFr.ComboBox48.Enabled = False
            STR_DatiE.TipoCalcolo_Progetto = 12
            MyFr.ComboBox48.SelectedIndex = -1
        End If
        '
        Imposta_Messaggi_TipoCalcolo(MyFr)

    End Sub
    ''' <summary>
    ''' Reads the variables page. Temperatures and humidity use the same empty-to-zero refill and
    ''' format round trip as the other getters. The calculation type is rebuilt from the radio
    ''' buttons, as the inverse of Set_Variabili_Progetto.
    ''' </summary>
    Public Sub Get_Variabili_Progetto(ByVal MyFr As FormMain)
        '
        ' Setta temperature temperatura dei vavriabili di progetto
        '
        If MyFr.TextBox125.Text = "" Then
            MyFr.TextBox125.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_Int_Def_Inv = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox125.Text)))
        '
        If MyFr.TextBox126.Text = "" Then
            MyFr.TextBox126.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.T_Int_Def_Est = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox126.Text)))
        '
        If MyFr.TextBox72.Text = "" Then
            MyFr.TextBox72.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Umid_Interna = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox72.Text)))
        '
        If MyFr.RadioButton4.Checked Then
            STR_DatiE.TipoCalcolo_Progetto = 12
            STR_DatiE.TipoCalcolo_Progetto = 12
        ElseIf MyFr.RadioButton5.Checked Then
            STR_DatiE.TipoCalcolo_Progetto = 0
            STR_DatiE.TipoCalcolo_Progetto = 0
            ' With RadioButton5 chosen but no valid month selected, the type stays 0, which is the
            ' first month.
            If MyFr.ComboBox48.SelectedIndex > -1 And MyFr.ComboBox48.SelectedIndex < 12 Then
                STR_DatiE.TipoCalcolo_Progetto = MyFr.ComboBox48.SelectedIndex
            End If
        Else
            ' With neither radio checked, the type falls back to 12 and RadioButton4 is checked so
            ' the display agrees.
            STR_DatiE.TipoCalcolo_Progetto = 12
            MyFr.RadioButton4.Checked = True
            MyFr.RadioButton5.Checked = False
            STR_DatiE.TipoCalcolo_Progetto = 12
        End If
        '
        Imposta_Messaggi_TipoCalcolo(MyFr)
    End Sub
    ''' <summary>
    ''' Fills the generator page from STR_DatiE and ProgettoTemporaneo.IProgetto. Several stored
    ''' numbers become list indices through an offset that matches the list contents: −3 for
    ''' ignition time and −25 for outlet temperature. How the useful-effective-power box is filled
    ''' depends on the type read from TipoVolumiAcqua. The sanitary-water temperature lists are set
    ''' here as well as in Set_Dati_H2O_Sanitaria.
    ''' </summary>
    Private Sub Set_Dati_Generatore(ByRef myFr As FormMain)
        '
        ' Pagina 4 Set Generatore
        '
        myFr.TextBox74.Text = STR_DatiE.DizioneGeneratore
        myFr.TextBox75.Text = STR_DatiE.DizioneMarcaGeneratore
        myFr.TextBox76.Text = STR_DatiE.DizioneModelloGeneratore
        myFr.ComboBox23.SelectedIndex = ProgettoTemporaneo.IProgetto.idTipoGeneratore
        myFr.ComboBox21.SelectedIndex = ProgettoTemporaneo.IProgetto.idCombustibile
        myFr.ComboBox22.SelectedIndex = ProgettoTemporaneo.IProgetto.idUbicazioneGeneratore
        myFr.ComboBox26.SelectedIndex = ProgettoTemporaneo.IProgetto.IdTermoVettore
        ' ComboBox27 and ComboBox32 list 0–100, so the stored temperature itself is the index; 70
        ' selects " 70".
        myFr.ComboBox27.SelectedIndex = ProgettoTemporaneo.IProgetto.T_Eserc_TermV
        myFr.ComboBox32.SelectedIndex = ProgettoTemporaneo.IProgetto.T_Nomi_TermV
        myFr.TextBox78.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.P_Generatore)
        myFr.TextBox79.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren30Gen)
        myFr.TextBox80.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren100Gen)
        myFr.TextBox81.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.PotPompeImpanto)
        myFr.TextBox82.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.PotMotoriBrucia)
        Dim ValCbo As Integer
        ValCbo = CInt(String.Format(Mes(410), ProgettoTemporaneo.IProgetto.tempo_accensione, String.Format(Mes(410), 0)))
        ' Values below 3 are raised to 3 so the index is at least 0. Example: tempo_accensione 10
        ' gives index 7, the entry " 10".
        If ValCbo < 3 Then
            ValCbo = 3
        End If
        myFr.ComboBox42.SelectedIndex = ValCbo - 3
        myFr.TextBox83.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Temp_Locale_Caldaia)
        myFr.TextBox84.ReadOnly = False
        myFr.TextBox84.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Generatore)
        myFr.TextBox84.ReadOnly = True
        myFr.TextBox85.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Regolazione)
        myFr.TextBox137.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Emissione)
        myFr.TextBox138.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Distribuzione)
        ' Same bracket as in Load_Dati_Generatore: the flag is True only while ComboBox37 changes
        ' and DoEvents pumps pending messages.
        MD_GlobalVar.Load_Page_Generatori = True
        myFr.ComboBox37.SelectedIndex = Dammy_TipoCalcolo_PUE()
        System.Windows.Forms.Application.DoEvents()
        MD_GlobalVar.Load_Page_Generatori = False
        myFr.TextBox145.BackColor = SystemColors.Window
        ' Type 0 is the first ComboBox37 entry. For it, the written power is copied from the Read
        ' value and TextBox145 is tinted SkyBlue. For type 1 the box keeps the normal window
        ' colour and shows Write unchanged.
        If Dammy_TipoCalcolo_PUE() = 0 Then
            ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Write = ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read
            myFr.TextBox145.BackColor = Color.SkyBlue
        End If
        myFr.TextBox145.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Write)
        myFr.TextBox144.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Pot_Emissione_Terminali)
        myFr.TextBox147.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Indice_COP)
        myFr.ComboBox18.SelectedIndex = ProgettoTemporaneo.IProgetto.idSistemaReg
        myFr.ComboBox19.SelectedIndex = ProgettoTemporaneo.IProgetto.idTipologiaReg
        myFr.ComboBox36.SelectedIndex = ProgettoTemporaneo.IProgetto.idTerminaleErog
        myFr.ComboBox25.SelectedIndex = ProgettoTemporaneo.IProgetto.idDistribuzione
        myFr.ComboBox24.SelectedIndex = ProgettoTemporaneo.IProgetto.idTipoTerminali
        ' Same conversion as in Set_Dati_H2O_Sanitaria: the inlet temperature is its own index in
        ' the 0–50 list.
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_IN_H2OSani, String.Format(Mes(410), 0)))
        myFr.ComboBox39.SelectedIndex = ValCbo
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Out_H2OSani, String.Format(Mes(410), 0)))
        ' An outlet temperature below 25 is not in the 25–90 list, so 40 is used instead,
        ' selecting index 15, the Load default. Example: 60 gives index 35.
        If ValCbo < 25 Then
            ValCbo = 40
        End If
        myFr.ComboBox40.SelectedIndex = ValCbo - 25
    End Sub

    ''' <summary>
    ''' Reads the generator page back. Numeric boxes use the empty-to-zero refill and format round
    ''' trip, and the ignition list falls back to its last entry. The power-calculation type is
    ''' packed into TipoVolumiAcqua before the power value is read, so Dammy_TipoCalcolo_PUE already
    ''' reflects the current ComboBox37 choice.
    ''' </summary>
    Private Sub Get_Dati_Generatore(ByRef myFr As FormMain)
        '
        ' Get Generatore pagina 4
        '
        STR_DatiE.DizioneGeneratore = myFr.TextBox74.Text
        STR_DatiE.DizioneMarcaGeneratore = myFr.TextBox75.Text
        STR_DatiE.DizioneModelloGeneratore = myFr.TextBox76.Text
        ProgettoTemporaneo.IProgetto.idTipoGeneratore = myFr.ComboBox23.SelectedIndex
        ProgettoTemporaneo.IProgetto.idCombustibile = myFr.ComboBox21.SelectedIndex
        ProgettoTemporaneo.IProgetto.idUbicazioneGeneratore = myFr.ComboBox22.SelectedIndex
        ProgettoTemporaneo.IProgetto.IdTermoVettore = myFr.ComboBox26.SelectedIndex
        ProgettoTemporaneo.IProgetto.T_Eserc_TermV = myFr.ComboBox27.SelectedIndex
        ' Both temperature lists hold values equal to their index. Storing SelectedIndex for
        ' T_Eserc_TermV and the parsed SelectedItem for T_Nomi_TermV therefore yields the same
        ' kind of number: index 70 gives 70 either way.
        ProgettoTemporaneo.IProgetto.T_Nomi_TermV = CDbl(String.Format(Mes(412), CDbl(myFr.ComboBox32.SelectedItem)))
        If myFr.TextBox78.Text = "" Then
            myFr.TextBox78.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.P_Generatore = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox78.Text)))
        If myFr.TextBox79.Text = "" Then
            myFr.TextBox79.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Ren30Gen = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox79.Text)))
        '
        If myFr.TextBox80.Text = "" Then
            myFr.TextBox80.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Ren100Gen = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox80.Text)))
        '
        If myFr.TextBox81.Text = "" Then
            myFr.TextBox81.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.PotPompeImpanto = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox81.Text)))
        '
        If myFr.TextBox82.Text = "" Then
            myFr.TextBox82.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.PotMotoriBrucia = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox82.Text)))
        '
        ' Cbo Tempo accensione
        If myFr.ComboBox42.Text = "" Then
            ' Empty text selects the last entry, 24, before the text is parsed as the ignition
            ' time.
            myFr.ComboBox42.SelectedIndex = myFr.ComboBox42.Items.Count - 1
        Else
        End If
        ProgettoTemporaneo.IProgetto.tempo_accensione = CDbl(String.Format(Mes(410), CDbl(myFr.ComboBox42.Text)))
        '
        If myFr.TextBox83.Text = "" Then
            myFr.TextBox83.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Temp_Locale_Caldaia = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox83.Text)))
        '
        If myFr.TextBox84.Text = "" Then
            myFr.TextBox84.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Rendimento_Generatore = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox84.Text)))
        '
        If myFr.TextBox85.Text = "" Then
            myFr.TextBox85.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Rendimento_Regolazione = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox85.Text)))
        '
        If myFr.TextBox137.Text = "" Then
            myFr.TextBox137.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Rendimento_Emissione = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox137.Text)))
        '
        If myFr.TextBox138.Text = "" Then
            myFr.TextBox138.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Rendimento_Distribuzione = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox138.Text)))
        '
        MEMORIZZA_TipoCalcolo_PUE(myFr.ComboBox37.SelectedIndex)
        '
        If myFr.TextBox145.Text = "" Then
            myFr.TextBox145.Text = String.Format(Mes(412), 0)
        Else
        End If
        ' In type 1 the box value becomes Potenza_Utile_Efficace_Read, while in type 0 Read keeps
        ' its previous value. In both cases Write is then set equal to Read.
        If Dammy_TipoCalcolo_PUE() = 1 Then ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox145.Text)))
        ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Write = ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read
        '
        '
        If myFr.TextBox144.Text = "" Then
            myFr.TextBox144.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Pot_Emissione_Terminali = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox144.Text)))
        '
        If myFr.TextBox147.Text = "" Then
            myFr.TextBox147.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Indice_COP = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox147.Text)))
        '
        ProgettoTemporaneo.IProgetto.idSistemaReg = myFr.ComboBox18.SelectedIndex
        ProgettoTemporaneo.IProgetto.idTipologiaReg = myFr.ComboBox19.SelectedIndex
        ProgettoTemporaneo.IProgetto.idTerminaleErog = myFr.ComboBox36.SelectedIndex
        ProgettoTemporaneo.IProgetto.idDistribuzione = myFr.ComboBox25.SelectedIndex
        ProgettoTemporaneo.IProgetto.idTipoTerminali = myFr.ComboBox24.SelectedIndex
    End Sub

    ''' <summary>
    ''' Fills the sanitary-water page. The volume-method index comes from the low byte of
    ''' TipoVolumiAcqua. The temperature, storage and flow lists are selected by their stored values
    ''' with list offsets. Finally, the three Imposta helpers reapply their table-driven rules,
    ''' which can overwrite values just written.
    ''' </summary>
    Private Sub Set_Dati_H2O_Sanitaria(ByRef myFr As FormMain)
        Dim ValCbo As Integer
        ' Dammy_TipoVolumi_Acqua returns TipoVolumiAcqua And 255, e.g. 3 for a packed 259.
        myFr.ComboBox44.SelectedIndex = Dammy_TipoVolumi_Acqua()
        myFr.TextBox155.Text = String.Format(Mes(412), ProgettoTemporaneo.Alfa_Volumi)
        myFr.TextBox156.Text = String.Format(Mes(412), ProgettoTemporaneo.Nu_Volumi)
        '
        myFr.TextBox149.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Vol_H20Sani)
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_IN_H2OSani, String.Format(Mes(410), 0)))
        myFr.ComboBox39.SelectedIndex = ValCbo
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Out_H2OSani, String.Format(Mes(410), 0)))
        If ValCbo < 25 Then
            ValCbo = 40
        End If

        myFr.ComboBox40.SelectedIndex = ValCbo - 25
        myFr.TextBox115.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Giorno_H20Sani(0))
        myFr.TextBox148.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Sup_collettore)
        myFr.TextBox150.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Inclin_collettore)
        myFr.TextBox151.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Azimuth_collettore)
        myFr.TextBox154.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Coeff_rimozione)
        myFr.ComboBox51.SelectedIndex = ProgettoTemporaneo.TipologiaPanelloIndice
        myFr.TextBox152.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Coeff_dispersione)
        myFr.TextBox157.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Tau_alfa)
        ' A storage volume of 60 gives index 10, the entry 60. Values below 50 are raised to 50,
        ' index 0.
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Volume_accumulo, String.Format(Mes(410), 0)))
        If ValCbo < 50 Then
            ValCbo = 50
        End If
        myFr.ComboBox50.SelectedIndex = ValCbo - 50
        ' The flow value is its own index in the 0–100 list, and negative values become 0.
        ValCbo = CInt(String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Portata_fluido, String.Format(Mes(410), 0)))
        If ValCbo < 0 Then
            ValCbo = 0
        End If
        myFr.ComboBox38.SelectedIndex = ValCbo
        ' The results grid, the surface-type selection and its albedo value are all set before the
        ' helpers below run.
        Set_Dati_GrigliaRisultati_H2O(myFr.DataGridView10)
        myFr.ComboBox8.SelectedIndex = ProgettoTemporaneo.Albedo_Select
        myFr.TextBox153.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Albedo)
        ' Order matters here. When ComboBox51 is 0 or 1, Imposta_Tipologia_Panello replaces the
        ' three collector coefficients just written with Vettore_Panello values. Unless ComboBox8
        ' is 11, Imposta_riflettanza replaces the albedo with the table value. Stored values
        ' therefore survive only for the manual choices.
        Imposta_Tipologia_Panello(myFr)
        ImpostaTipo_Consumo_Volumetrico(myFr)
        Imposta_riflettanza(myFr)

    End Sub

    ''' <summary>
    ''' Reads the sanitary-water page. Most boxes are converted with CDbl directly, without the
    ''' empty-to-zero refill the other getters use, so empty or non-numeric text raises from CDbl.
    ''' Only the storage and flow lists have empty-text defaults.
    ''' </summary>
    Private Sub Get_Dati_H2O_Sanitaria(ByRef myFr As FormMain)
        MEMORIZZA_TipoVolumi_Acqua(myFr.ComboBox44.SelectedIndex)
        ProgettoTemporaneo.Alfa_Volumi = CDbl(myFr.TextBox155.Text)
        ProgettoTemporaneo.Nu_Volumi = CDbl(myFr.TextBox156.Text)
        ProgettoTemporaneo.IProgetto.Vol_H20Sani = CDbl(myFr.TextBox149.Text)
        ' Inlet and outlet temperatures are assigned as the list text, e.g. " 40", with no
        ' conversion here.
        ProgettoTemporaneo.IProgetto.T_IN_H2OSani = myFr.ComboBox39.Text
        ProgettoTemporaneo.IProgetto.T_Out_H2OSani = myFr.ComboBox40.Text
        ProgettoTemporaneo.IProgetto.Q_Giorno_H20Sani(0) = CDbl(myFr.TextBox115.Text)
        ProgettoTemporaneo.IProgetto.Sup_collettore = CDbl(myFr.TextBox148.Text)
        ProgettoTemporaneo.IProgetto.Inclin_collettore = CDbl(myFr.TextBox150.Text)
        ProgettoTemporaneo.IProgetto.Azimuth_collettore = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox151.Text)))
        ProgettoTemporaneo.IProgetto.Coeff_rimozione = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox154.Text)))
        ProgettoTemporaneo.TipologiaPanelloIndice = myFr.ComboBox51.SelectedIndex
        ProgettoTemporaneo.IProgetto.Coeff_dispersione = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox152.Text)))
        ProgettoTemporaneo.IProgetto.Tau_alfa = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox157.Text)))
        ' An empty storage list saves 75, the top of the 50–75 range, not the Load default of 50.
        If myFr.ComboBox50.Text = "" Then
            ProgettoTemporaneo.IProgetto.Volume_accumulo = 75
        Else
            ProgettoTemporaneo.IProgetto.Volume_accumulo = CDbl(String.Format(Mes(412), CDbl(myFr.ComboBox50.Text)))
        End If
        If myFr.ComboBox38.Text = "" Then
            myFr.ComboBox38.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Portata_fluido = CDbl(String.Format(Mes(412), CDbl(myFr.ComboBox38.Text)))
        'Albedo superficie
        ProgettoTemporaneo.Albedo_Select = myFr.ComboBox8.SelectedIndex
        ProgettoTemporaneo.IProgetto.Albedo = CDbl(String.Format(Mes(412), CDbl(myFr.TextBox153.Text)))

    End Sub
    ''' <summary>
    ''' Refreshes only the results grid and the daily demand box after a calculation, leaving the
    ''' input fields untouched.
    ''' </summary>
    Public Sub Set_Risulati_H2O_Sanitaria(ByRef myFr As FormMain)
        '
        ' Setta i risultati della griglia per l'acqua sanitaria
        '
        Set_Dati_GrigliaRisultati_H2O(myFr.DataGridView10)
        myFr.TextBox115.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Giorno_H20Sani(0))
    End Sub

    ''' <summary>
    ''' Shows the report options. EdificioNuovo selects one of three radio buttons and
    ''' IdTipologiaEdilizia drives CheckBox4, each normalised to a valid value first. The
    ''' OpzioniIntervento flags are then rebuilt from the radio states so they always match the
    ''' display.
    ''' </summary>
    Private Sub Set_Opzioni_Report(ByVal MyFr As FormMain)
        '
        ' Set pagina Opzioni Report
        '
        Dim Ind As Integer
        MyFr.RadioButton1.Checked = False : MyFr.RadioButton2.Checked = False : MyFr.RadioButton3.Checked = False
        For Ind = 0 To 2
            STR_DatiE.OpzioniIntervento(0) = False
        Next
        ' 0, 1 and 2 pick RadioButton1–3. Anything else falls back to RadioButton1 and rewrites
        ' EdificioNuovo to 0.
        Select Case ProgettoTemporaneo.IProgetto.EdificioNuovo
            Case 0
                MyFr.RadioButton1.Checked = True
                STR_DatiE.OpzioniIntervento(0) = True
            Case 1
                MyFr.RadioButton2.Checked = True
                STR_DatiE.OpzioniIntervento(1) = True
            Case 2
                MyFr.RadioButton3.Checked = True
                STR_DatiE.OpzioniIntervento(2) = True
            Case Else
                MyFr.RadioButton1.Checked = True
                STR_DatiE.OpzioniIntervento(0) = True
                ProgettoTemporaneo.IProgetto.EdificioNuovo = 0
        End Select
        ' Only a value of 1 checks CheckBox4; any other value is stored back as 0.
        If ProgettoTemporaneo.IProgetto.IdTipologiaEdilizia = 1 Then
            MyFr.CheckBox4.CheckState = CheckState.Checked
            STR_DatiE.OpzioniTipologia(0) = True
        Else
            ProgettoTemporaneo.IProgetto.IdTipologiaEdilizia = 0
            MyFr.CheckBox4.CheckState = CheckState.Unchecked
            STR_DatiE.OpzioniTipologia(0) = False
        End If
        ' CheckBox5-7 show OpzioniTipologia(1)-(3); Get_Opzioni_Report reads them back.
        MyFr.CheckBox5.Checked = STR_DatiE.OpzioniTipologia(1)
        MyFr.CheckBox6.Checked = STR_DatiE.OpzioniTipologia(2)
        MyFr.CheckBox7.Checked = STR_DatiE.OpzioniTipologia(3)
        ' Rebuilding from the radios clears the flags of the two options that are not selected.
        STR_DatiE.OpzioniIntervento(0) = MyFr.RadioButton1.Checked
        STR_DatiE.OpzioniIntervento(1) = MyFr.RadioButton2.Checked
        STR_DatiE.OpzioniIntervento(2) = MyFr.RadioButton3.Checked
    End Sub
    ''' <summary>
    ''' Inverse of Set_Opzioni_Report. Exactly one EdificioNuovo value 0–2 is chosen, and
    ''' RadioButton1 is forced on if none is checked. The three intervention flags copy the radios,
    ''' and the four typology flags are cleared and then set from CheckBox4–7.
    ''' </summary>
    Private Sub Get_Opzioni_Report(ByVal MyFr As FormMain)
        '
        ' Get pagina Opzioni Report
        '
        ' Edificio Nuovo
        '
        If MyFr.RadioButton1.Checked Then
            ProgettoTemporaneo.IProgetto.EdificioNuovo = 0
        ElseIf MyFr.RadioButton2.Checked Then
            ProgettoTemporaneo.IProgetto.EdificioNuovo = 1
        ElseIf MyFr.RadioButton3.Checked Then
            ProgettoTemporaneo.IProgetto.EdificioNuovo = 2
        Else
            ProgettoTemporaneo.IProgetto.EdificioNuovo = 0
            MyFr.RadioButton1.Checked = True
        End If
        STR_DatiE.OpzioniIntervento(0) = MyFr.RadioButton1.Checked
        STR_DatiE.OpzioniIntervento(1) = MyFr.RadioButton2.Checked
        STR_DatiE.OpzioniIntervento(2) = MyFr.RadioButton3.Checked
        'Tipologia Edilizia 
        If MyFr.CheckBox4.CheckState = CheckState.Checked Then
            ProgettoTemporaneo.IProgetto.IdTipologiaEdilizia = 1
        Else
            ProgettoTemporaneo.IProgetto.IdTipologiaEdilizia = 0
            MyFr.CheckBox4.CheckState = CheckState.Unchecked
        End If
        '
        Dim Ind As Integer
        ' Clearing all four flags first means an unchecked box always leaves its flag False.
        For Ind = 0 To 3
            STR_DatiE.OpzioniTipologia(Ind) = False
        Next
        If MyFr.CheckBox4.CheckState = CheckState.Checked Then
            STR_DatiE.OpzioniTipologia(0) = True
        End If
        If MyFr.CheckBox5.CheckState = CheckState.Checked Then
            STR_DatiE.OpzioniTipologia(&H1) = True
        End If
        If MyFr.CheckBox6.CheckState = CheckState.Checked Then
            STR_DatiE.OpzioniTipologia(&H2) = True
        End If
        If MyFr.CheckBox7.CheckState = CheckState.Checked Then
            STR_DatiE.OpzioniTipologia(&H3) = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the surfaces, volume, ratio, automatic-calculation state and energy results. Four
    ''' boxes are unlocked for writing, but only the ratio box is locked again afterwards.
    ''' </summary>
    Public Sub Set_Risultati_Edificio(ByVal MyFr As FormMain)
        '
        ' Set Pagina Risultati locale
        '
        MyFr.TextBox158.ReadOnly = False
        MyFr.TextBox158.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.SuperficieUtile)
        MyFr.TextBox127.ReadOnly = False
        MyFr.TextBox127.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Superficie_Ext_Edificio)
        MyFr.TextBox128.ReadOnly = False
        MyFr.TextBox128.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Volume_Int_Edificio)
        MyFr.TextBox129.ReadOnly = False

        Dim StrApp As String
        StrApp = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rapporto_S_V)
        ' When the formatted ratio equals this literal text, zero is shown instead of the
        ' formatted ratio.
        If StrApp = "Non un numero reale" Then
            MyFr.TextBox129.Text = String.Format(Mes(412), 0)
        Else
            MyFr.TextBox129.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rapporto_S_V)
        End If
        MyFr.TextBox129.ReadOnly = True

        ' Any flag value other than 1 is normalised to 0 in the project, and CheckBox10 follows
        ' the normalised value.
        If ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico = 1 Then
            ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico = 1
            MyFr.CheckBox10.CheckState = CheckState.Checked
        Else
            ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico = 0
            MyFr.CheckBox10.CheckState = CheckState.Unchecked
        End If
        Set_Dati_GrigliaRisultatiEdificio(MyFr.DataGridView1)
        ' The first sanitary-water value is shown divided by 3.6, so 36 becomes 10. A zero value
        ' is shown directly as the formatted zero.
        If ProgettoTemporaneo.IProgetto.Q_acqua_san(0) <> 0 Then
            MyFr.Label103.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_acqua_san(0) / 3.6)
        Else
            MyFr.Label103.Text = String.Format(Mes(412), 0)
        End If
        '
        MyFr.Label85.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.FEP_KwhM2Anno(0))
        ' Flag_Verifica 1 or 11 tints the energy-class label Tomato. Every other value restores
        ' the LightSteelBlue set by Load_Risultati_Edificio.
        Select Case ProgettoTemporaneo.IProgetto.Flag_Verifica
            Case 1, 11
                MyFr.Label85.BackColor = Color.Tomato
            Case Else
                MyFr.Label85.BackColor = Color.LightSteelBlue
        End Select
        MyFr.Label100.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Limite_Legge_KWhM2Anno(0))
        '
    End Sub
    ''' <summary>
    ''' Reads the results-page inputs: the useful surface, dispersing surface, volume and ratio,
    ''' each with the empty-to-zero round trip, plus the automatic-calculation flag.
    ''' </summary>
    Public Sub Get_Risultati_Edificio_Sup_Vol(ByVal MyFr As FormMain)
        If MyFr.TextBox158.Text = "" Then
            MyFr.TextBox158.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.SuperficieUtile = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox158.Text)))
        If MyFr.TextBox127.Text = "" Then
            MyFr.TextBox127.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Superficie_Ext_Edificio = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox127.Text)))
        '
        If MyFr.TextBox128.Text = "" Then
            MyFr.TextBox128.Text = String.Format(Mes(412), 0)
        Else
        End If
        ProgettoTemporaneo.IProgetto.Volume_Int_Edificio = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox128.Text)))
        '
        If MyFr.TextBox129.Text = "" Then
            MyFr.TextBox129.Text = String.Format(Mes(412), 0)
        Else
        End If
        ' The ratio is taken from the box as displayed; it is not recomputed from the surface and
        ' volume read above.
        ProgettoTemporaneo.IProgetto.Rapporto_S_V = CDbl(String.Format(Mes(412), CDbl(MyFr.TextBox129.Text)))
        ' Indeterminate counts as unchecked and is stored as 0.
        Select Case MyFr.CheckBox10.CheckState
            Case CheckState.Checked
                ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico = 1
                MyFr.CheckBox10.CheckState = CheckState.Checked
            Case Else
                ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico = 0
                MyFr.CheckBox10.CheckState = CheckState.Unchecked
        End Select
    End Sub
#End Region
    ''' <summary>
    ''' Refreshes only part of the generator page: the three descriptions, generator type, fuel,
    ''' carrier, nominal carrier temperature, P_Generatore, Ren30Gen, Ren100Gen and PotMotoriBrucia.
    ''' Other controls that Set_Dati_Generatore fills keep their current values, such as those for
    ''' idUbicazioneGeneratore, T_Eserc_TermV and PotPompeImpanto.
    ''' </summary>
    Public Sub Set_Dati_Generatore_from_DB(ByRef myFr As FormMain)
        ' Polopola dati in 
        '
        myFr.TextBox74.Text = STR_DatiE.DizioneGeneratore
        myFr.TextBox75.Text = STR_DatiE.DizioneMarcaGeneratore
        myFr.TextBox76.Text = STR_DatiE.DizioneModelloGeneratore
        myFr.ComboBox23.SelectedIndex = ProgettoTemporaneo.IProgetto.idTipoGeneratore
        myFr.ComboBox21.SelectedIndex = ProgettoTemporaneo.IProgetto.idCombustibile
        myFr.ComboBox26.SelectedIndex = ProgettoTemporaneo.IProgetto.IdTermoVettore
        Dim ValStr As String
        ValStr = String.Format(Mes(410), ProgettoTemporaneo.IProgetto.T_Nomi_TermV)
        ' The nominal temperature is formatted with Mes(410) and converted to an integer index.
        ' Since ComboBox32 lists 0–100, the value is its own index.
        myFr.ComboBox32.SelectedIndex = CInt(ValStr)
        '
        myFr.TextBox78.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.P_Generatore)
        myFr.TextBox79.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren30Gen)
        myFr.TextBox80.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren100Gen)
        myFr.TextBox82.Text = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.PotMotoriBrucia)
    End Sub
   
    ''' <summary>
    ''' Reacts to CheckBox2. When checked, it restores and enables both province lists from IdProv1
    ''' and IdProv2. When unchecked, it zeroes both indices and disables the lists. In either case,
    ''' when a usable province is known, climate data are reloaded through Dammi_DatiClimatici and
    ''' pages two and three are refreshed. Indeterminate does nothing.
    ''' </summary>
    Public Sub AbilitaCalcoloIrradianza(ByVal MyFr As FormMain)
        '
        ' Abilita la funzione di calcolo delle irradainza
        ' Abilita e disabilita Provincie per zona vento
        '
        Select Case MyFr.CheckBox2.CheckState

            Case CheckState.Checked
                ProgettoTemporaneo.Stato_Calcolo_Irradianza = 1
                MyFr.ComboBox9.SelectedIndex = ProgettoTemporaneo.IProgetto.IdProv1
                MyFr.ComboBox9.Enabled = True
                MyFr.ComboBox17.SelectedIndex = ProgettoTemporaneo.IProgetto.IdProv2
                MyFr.ComboBox17.Enabled = True
                ' Both indices must exceed 0 because index 0 is the list placeholder. If either is
                ' unset, nothing is reloaded.
                If ProgettoTemporaneo.IProgetto.IdProv1 > 0 And ProgettoTemporaneo.IProgetto.IdProv2 > 0 Then
                    Dammi_DatiClimatici(ProgettoTemporaneo.IProgetto)
                    Set_Dati_Climatici(MyFr)
                    Set_Dati_Irradianza(MyFr)
                End If
            Case CheckState.Unchecked
                ProgettoTemporaneo.Stato_Calcolo_Irradianza = 0
                ProgettoTemporaneo.IProgetto.IdProv1 = 0
                MyFr.ComboBox9.Enabled = False
                ProgettoTemporaneo.IProgetto.IdProv2 = 0
                MyFr.ComboBox17.Enabled = False
                ' The unchecked path falls back to IdProvincia, where −1 means no province and
                ' nothing is reloaded.
                If ProgettoTemporaneo.IProgetto.IdProvincia > -1 Then
                    Dammi_DatiClimatici(ProgettoTemporaneo.IProgetto)
                    Set_Dati_Climatici(MyFr)
                    Set_Dati_Irradianza(MyFr)
                End If
            Case CheckState.Indeterminate

        End Select
    End Sub
    ''' <summary>
    ''' Applies the province choice, but only when CheckBox2 is checked. The list selections replace
    ''' IdProv1 and IdProv2 only if both lists show a real province; otherwise the previous project
    ''' values stay. The reload happens only if the resulting values are both above 0.
    ''' </summary>
    Public Sub EseguiCalcoloIrradianza(ByVal MyFr As FormMain)
        '
        ' Abilita la funzione di calcolo delle irradainza
        '
        If MyFr.CheckBox2.CheckState = CheckState.Checked Then
            If MyFr.ComboBox9.SelectedIndex > 0 And MyFr.ComboBox17.SelectedIndex > 0 Then
                ProgettoTemporaneo.IProgetto.IdProv1 = MyFr.ComboBox9.SelectedIndex
                ProgettoTemporaneo.IProgetto.IdProv2 = MyFr.ComboBox17.SelectedIndex
            End If
            If ProgettoTemporaneo.IProgetto.IdProv1 > 0 And ProgettoTemporaneo.IProgetto.IdProv2 > 0 Then
                Dammi_DatiClimatici(ProgettoTemporaneo.IProgetto)
                Set_Dati_Climatici(MyFr)
                Set_Dati_Irradianza(MyFr)
            End If
        End If

    End Sub
    ''' <summary>
    ''' A ComboBox5 index below 3, including −1 for no selection, uses the first set of captions and
    ''' units; 3 or above uses the other set. MsR(424) and MsR(426) are rewritten together with the
    ''' labels, so any code reading MsR sees the same unit.
    ''' </summary>
    Public Sub CambiaUnitaMis_Tipologia(ByVal MyFr As FormMain)
        '
        ' Funzione che imposta la schermata risultati generale
        '
        If MyFr.ComboBox5.SelectedIndex < 3 Then
            MyFr.GroupBox215.Text = Mes(728)
            MyFr.Label148.Text = Mes(134)
            MyFr.Label81.Text = Mes(110)
            MyFr.Label43.Text = Mes(110)
            MsR(424) = Mes(110)
            MsR(426) = Mes(110)
        Else
            MyFr.GroupBox215.Text = Mes(723)
            MyFr.Label148.Text = Mes(112)
            MyFr.Label81.Text = Mes(107)
            MyFr.Label43.Text = Mes(107)
            MsR(424) = Mes(107)
            MsR(426) = Mes(107)
        End If
    End Sub
    ''' <summary>
    ''' Checked disables the manual surface and volume inputs and Button1, and unchecked enables
    ''' them. Indeterminate is converted to Checked.
    ''' </summary>
    Public Sub Imposta_grafica_Calcolo_Automatico_SV(ByVal MyFr As FormMain)
        '
        ' Impost la visualizzazione della casella del calcolo Automatico 
        ' 
        Select Case MyFr.CheckBox10.CheckState
            Case CheckState.Unchecked
                MyFr.TextBox158.Enabled = True
                MyFr.TextBox127.Enabled = True
                MyFr.TextBox128.Enabled = True
                MyFr.Button1.Enabled = True
            Case CheckState.Checked
                MyFr.TextBox158.Enabled = False
                MyFr.TextBox127.Enabled = False
                MyFr.TextBox128.Enabled = False
                MyFr.Button1.Enabled = False
            Case CheckState.Indeterminate
                MyFr.CheckBox10.CheckState = CheckState.Checked
        End Select
    End Sub
    Public Sub Imposta_PompaDiCalore(ByVal MyFr As FormMain)
        ' Imposta pannello Generatore
        ' Se Id pompa di calore disabilita alcuni indici

        Select Case MyFr.ComboBox23.SelectedIndex
            ' Index 6 is the last of the seven generator entries loaded from keys 750–756. It
            ' disables the boxes saved as Ren30Gen, Ren100Gen and Temp_Locale_Caldaia and both
            ' carrier-temperature lists, enables the Indice_COP box, and forces the fuel to its
            ' last entry. Any other index re-enables them and resets the fuel to index 0,
            ' discarding the previous fuel choice.
            Case 6
                MyFr.TextBox79.Enabled = False
                MyFr.TextBox80.Enabled = False
                MyFr.TextBox83.Enabled = False
                MyFr.TextBox147.Enabled = True
                MyFr.ComboBox27.Enabled = False
                MyFr.ComboBox32.Enabled = False
                MyFr.ComboBox21.SelectedIndex = MyFr.ComboBox21.Items.Count - 1
                MyFr.ComboBox21.Enabled = False
            Case Else
                MyFr.TextBox79.Enabled = True
                MyFr.TextBox80.Enabled = True
                MyFr.TextBox83.Enabled = True
                MyFr.TextBox147.Enabled = False
                MyFr.ComboBox27.Enabled = True
                MyFr.ComboBox32.Enabled = True
                MyFr.ComboBox21.Enabled = True
                MyFr.ComboBox21.SelectedIndex = 0
        End Select
    End Sub
    ''' <summary>
    ''' TextBox137, saved as Rendimento_Emissione, is editable and tinted GreenYellow only for index
    ''' 9, the last of the ten terminal entries. Otherwise it is read-only and SkyBlue.
    ''' </summary>
    Public Sub Imposta_Terminale_Emissione(ByVal MyFr As FormMain)
        '
        ' Imposta Terminale Emissione
        '
        MyFr.TextBox137.ReadOnly = True
        MyFr.TextBox137.BackColor = Color.SkyBlue
        If MyFr.ComboBox36.SelectedIndex = 9 Then
            MyFr.TextBox137.ReadOnly = False
            MyFr.TextBox137.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for TextBox85, saved as Rendimento_Regolazione: index 3, the last of four
    ''' entries, unlocks it.
    ''' </summary>
    Public Sub Imposta_Tipo_Terminale_Emissione(ByVal MyFr As FormMain)
        '
        ' Imposta Tipo Terminale Emissione
        '
        MyFr.TextBox85.ReadOnly = True
        MyFr.TextBox85.BackColor = Color.SkyBlue
        If MyFr.ComboBox24.SelectedIndex = 3 Then
            MyFr.TextBox85.ReadOnly = False
            MyFr.TextBox85.BackColor = Color.GreenYellow
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for TextBox138, saved as Rendimento_Distribuzione: index 8, the last of nine
    ''' entries, unlocks it.
    ''' </summary>
    Public Sub Imposta_Tipo_Distribuzione(ByVal MyFr As FormMain)
        '
        ' Imposta Tipo Distribuzione 
        '
        MyFr.TextBox138.ReadOnly = True
        MyFr.TextBox138.BackColor = Color.SkyBlue
        If MyFr.ComboBox25.SelectedIndex = 8 Then
            MyFr.TextBox138.ReadOnly = False
            MyFr.TextBox138.BackColor = Color.GreenYellow
        End If
    End Sub


    ''' <summary>
    ''' Index 3, the last method, enables TextBox155 for manual input. Every other index, including
    ''' −1, locks the box, whitens it and calls CalcolaVolumeGiornaliero with the form.
    ''' </summary>
    Public Sub ImpostaTipo_Consumo_Volumetrico(ByVal MyFr As FormMain)
        '
        ' Impsota Il consumo volumetrico
        '
        Dim IndTipoVolume As Integer

        IndTipoVolume = MyFr.ComboBox44.SelectedIndex
        If IndTipoVolume = 3 Then
            MyFr.TextBox155.Enabled = True
        Else
            MyFr.TextBox155.Enabled = False
            MyFr.TextBox155.BackColor = Color.White
            CalcolaVolumeGiornaliero(MyFr)
        End If
    End Sub
    ''' <summary>
    ''' Indices 0 and 1 lock the three collector coefficient boxes and fill them from column 0 or 1
    ''' of Vettore_Panello; for example, index 0 gives 8, 0.82 and 0.75. Index 2 and −1 unlock the
    ''' boxes and keep whatever they already contain.
    ''' </summary>
    Public Sub Imposta_Tipologia_Panello(ByVal MyFr As FormMain)

        Select Case MyFr.ComboBox51.SelectedIndex
            Case 0, 1
                MyFr.TextBox152.Enabled = False
                MyFr.TextBox152.BackColor = Color.White
                MyFr.TextBox152.Text = String.Format(Mes(412), Vettore_Panello(0, MyFr.ComboBox51.SelectedIndex))
                MyFr.TextBox157.Enabled = False
                MyFr.TextBox157.BackColor = Color.White
                MyFr.TextBox157.Text = String.Format(Mes(412), Vettore_Panello(1, MyFr.ComboBox51.SelectedIndex))
                MyFr.TextBox154.Enabled = False
                MyFr.TextBox154.BackColor = Color.White
                MyFr.TextBox154.Text = String.Format(Mes(412), Vettore_Panello(2, MyFr.ComboBox51.SelectedIndex))
            Case Else
                MyFr.TextBox152.Enabled = True
                MyFr.TextBox157.Enabled = True
                MyFr.TextBox154.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Index 11 unlocks TextBox153 for a typed value, while indices 0–10 lock it and show
    ''' Vettore_Riflettanza at that index. An index of −1 also lands in Case Else and indexes the
    ''' table at −1, which throws, so ComboBox8 must have a selection before this runs.
    ''' </summary>
    Public Sub Imposta_riflettanza(ByVal MyFr As FormMain)

        Select Case MyFr.ComboBox8.SelectedIndex
            Case 11
                MyFr.TextBox153.Enabled = True
                MyFr.TextBox153.Enabled = True
            Case Else
                MyFr.TextBox153.Enabled = False
                MyFr.TextBox153.BackColor = Color.White
                MyFr.TextBox153.Text = String.Format(Mes(412), Vettore_Riflettanza(MyFr.ComboBox8.SelectedIndex))
        End Select
    End Sub
    ''' <summary>
    ''' Categories 0–2 show the matching table value, e.g. 1 gives 2. Anything else, including −1,
    ''' shows 1.5.
    ''' </summary>
    Public Sub Imposta_Conduttivita_terreno(ByVal MyFr As FormMain)

        Select Case MyFr.ComboBox6.SelectedIndex
            Case 0, 1, 2
                MyFr.TextBox49.Text = String.Format(Mes(412), Vettore_Conduttivita_terreno(MyFr.ComboBox6.SelectedIndex))
            Case Else
                MyFr.TextBox49.Text = String.Format(Mes(412), Vettore_Conduttivita_terreno(0))
        End Select
    End Sub

    ''' <summary>
    ''' The low byte of TipoVolumiAcqua holds the water-volume method index. Example: a packed 259
    ''' (0x0103) returns 3.
    ''' </summary>
    Private Function Dammy_TipoVolumi_Acqua() As Integer
        Dim IndTipoVolume As Integer
        IndTipoVolume = (ProgettoTemporaneo.TipoVolumiAcqua And 255)
        Return (IndTipoVolume)
    End Function
    ''' <summary>
    ''' The second byte holds the power-calculation type: mask 65280 keeps bits 8–15 and the shift
    ''' moves them down. Example: 259 And 65280 = 256, and shifting by 8 gives 1.
    ''' </summary>
    Public Function Dammy_TipoCalcolo_PUE() As Integer
        Dim IndUteEff As Integer
        IndUteEff = (ProgettoTemporaneo.TipoVolumiAcqua And 65280)
        IndUteEff = (IndUteEff >> 8)
        Return (IndUteEff)
    End Function
    ''' <summary>
    ''' Replaces only the low byte. The current value is masked down to its second byte, then the
    ''' new index, masked to 0–255, is added. Example: a packed 258 with Vol 3 becomes 256 + 3 =
    ''' 259. A Vol of −1 becomes 255, and bits above 15 are discarded.
    ''' </summary>
    Private Sub MEMORIZZA_TipoVolumi_Acqua(ByVal Vol As Integer)
        Dim IndTipoVolume As Integer
        IndTipoVolume = Vol And 255
        ProgettoTemporaneo.TipoVolumiAcqua = (ProgettoTemporaneo.TipoVolumiAcqua And 65280)
        ProgettoTemporaneo.TipoVolumiAcqua = ProgettoTemporaneo.TipoVolumiAcqua + IndTipoVolume
    End Sub
    ''' <summary>
    ''' Replaces only the second byte. Tipo is shifted left by 8 and masked, then added to the
    ''' preserved low byte. Example: Tipo 0 with a packed 259 gives 0 + 3 = 3. Tipo −1 gives 65280,
    ''' which Dammy_TipoCalcolo_PUE reads as 255.
    ''' </summary>
    Private Sub MEMORIZZA_TipoCalcolo_PUE(ByVal Tipo As Integer)
        Dim IndTipoVolume As Integer
        Dim IndUteEff As Integer
        IndUteEff = (Tipo << 8) : IndUteEff = (IndUteEff And 65280)
        IndTipoVolume = (ProgettoTemporaneo.TipoVolumiAcqua And 255)
        ProgettoTemporaneo.TipoVolumiAcqua = 0
        ProgettoTemporaneo.TipoVolumiAcqua = IndUteEff + IndTipoVolume
    End Sub

End Module
