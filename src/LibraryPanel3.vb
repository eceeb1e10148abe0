' Fills, reads and reconfigures the component page of FormMain. The Load routines give each
' control its caption from Mes, a zero default and its place on the page, and Load_In_Name_Panel3
' runs them all in one pass. Get_data_from_Panel3 copies the controls into an EComponente and
' Set_Data_To_Panel3 copies one back, each through paired Get_ and Set_ helpers that must map the
' same box to the same field. Numbers cross in both directions as text built with the Mes(410),
' Mes(412), Mes(413) and Mes(414) patterns, and empty boxes are refilled with a formatted zero
' before conversion. The component type decides which group boxes stay visible and which tab pages
' follow the first one, and several routines read or write the shared ComponenteTemporaneo
' directly rather than the component passed in.
Imports System.IO
Module LibraryPanel3
    'HA TUTTE LE FUNZIONI UTILI PER GESTIRE IL TAB3 DEL FORM MAIN
    Private Const LUNGHEZZA_NOME_COMP As Integer = 50
    ''' <summary>
    ''' Maximum number of characters for the numeric entry boxes and for the editable text of both
    ''' surface-resistance combos.
    ''' </summary>
    Private Const LUNGHEZZA_DATI_NUMERO_COMP As Integer = 10

    ''' <summary>
    ''' Each path is appended straight to Application.StartupPath, so it must keep its leading
    ''' backslash; a missing file is skipped without any message.
    ''' </summary>
    Private Const Immagine1 As String = "\icone\ostruzioni.bmp"
    Private Const Immagine2 As String = "\icone\aggetto_H.bmp"
    Private Const Immagine3 As String = "\icone\aggetto_V.bmp"
    Private Const Immagine4 As String = "\icone\DimensioniAnta.bmp"
    Private Const Immagine5 As String = "\icone\Telaio.bmp"

    Private Vettore(0) As LibraryStrutture.EComponente
    ''' <summary>
    ''' Presets offered in both surface-resistance combos after a leading zero entry. Only the combo
    ''' text is read back, so a typed value works as well as a preset.
    ''' </summary>
    Private Vettore_Restsirenze_SupAB() As Double = {0.17, 0.13, 0.1, 0.04, 0.05}
    ''' <summary>
    ''' Indexed by ComboBox30.SelectedIndex in Gestione_Componente_Permeabilita. Its 14 entries
    ''' match the 14 items (0 to 13) that Load_Finestra_Componente adds, and entry 0 is the only
    ''' zero.
    ''' </summary>
    Private Permeabilita_Imposte() As Double = {0, 0.88, 0.0925, 0.175, 0.158, 0.145, 0.215, 0.3, 0.168, 0.273, 0.38, 0.19, 0.33, 0.46}
    ''' <summary>
    ''' Indexed by ComboBox41.SelectedIndex in Gestione_Componente_Tendaggi; its 21 entries match
    ''' the 21 items (0 to 20) added in Load_Finestra_Componente. An item added to either combo
    ''' needs a matching entry in its table, or selecting it reads past the end of the array.
    ''' </summary>
    Private Fattori_Tendaggi() As Double = {1, 0.1, 0.15, 0.35, 0.55, 0.75, 0.95, 0.17, 0.37, 0.57, 0.08, 0.25, 0.3, 0.45, 0.65, 0.8, 0.95, 0.42, 0.57, 0.77, 0.2}

    ''' <summary>
    ''' Prepares the page: each Load_ routine sets captions and default values, and then the tab
    ''' layout is chosen for the type that ComponenteTemporaneo currently holds.
    ''' </summary>
    Sub Load_In_Name_Panel3(ByVal MyFr As FormMain)


        '######################################################################################################################################
        'carica il form dei componenti
        '######################################################################################################################################
        'per adesso carica componenti nuova def che sono opachi
        Load_Input_Dati_Componente(MyFr)
        ' può essere opaco o trasparente
        Load_Input_Solare_Componente(MyFr)
        'può essere una finestra
        Load_Finestra_Componente(MyFr)
        ' può essere opaco
        Load_Igrometria_Componente_Opaco(MyFr)

        Load_Output_Dati_Componente(MyFr)


        ' Runs last because it removes tab pages and adds some back. The pages it drops keep the
        ' captions the loaders gave them and return intact when a later type needs them.
        Configura_Panello3_da_TipoComponente(MyFr, ComponenteTemporaneo)
        '######################################################################################################################################
    End Sub

#Region "Funzioni Caricamento dei DATI "
    ''' <summary>
    ''' Sets captions, zero defaults, length limits and positions for the general data group;
    ''' nothing is read from a component here.
    ''' </summary>
    Private Sub Load_Input_Dati_Componente(ByVal MyFr As FormMain)
        MyFr.TabControl2.TabPages(0).Text = Mes(279) 'COMPONENTE EDILIZIO
        MyFr.GroupBox25.Text = Mes(226) '"DATI INPUT COMPONENTE"
        MyFr.GroupBox33.Text = Mes(223)  ' numero componente
        ' Numeric boxes start as a formatted zero, so the Get_ routines find convertible text even
        ' before the user types anything.
        MyFr.TextBox14.Text = String.Format(Mes(410), 0)
        PosizionaElemento(0, 0, 1, MyFr.GroupBox33, 1)
        MyFr.GroupBox36.Text = Mes(220)  'Nome componente
        MyFr.TextBox15.Text = ""
        MyFr.TextBox15.MaxLength = LUNGHEZZA_NOME_COMP
        PosizionaElemento(0, 1, 3, MyFr.GroupBox36, 1)

        MyFr.GroupBox35.Text = Mes(221)  'tipo componente
        ' Read-only type box. Get_Input_Dati_Componente turns its text back into the component
        ' type by comparing it with Mes(333), Mes(334) and Mes(335).
        MyFr.TextBox140.Text = Mes(333)
        MyFr.TextBox140.ReadOnly = True
        PosizionaElemento(1, 0, 1, MyFr.GroupBox35, 1)

        'nome tipo componente
        MyFr.GroupBox34.Text = Mes(222)
        ' Mes(277) serves as the placeholder for "no type name": while it is shown,
        ' Get_Input_Dati_Componente stores an empty TipoNomeComponente.
        MyFr.TextBox124.Text = Mes(277)
        MyFr.TextBox124.ReadOnly = True
        MyFr.TextBox124.BackColor = Color.Beige
        PosizionaElemento(1, 1, 3, MyFr.GroupBox34, 1)

        '"Lunghezza ponte");'314
        MyFr.GroupBox171.Text = Mes(278)
        ' Bridge length box; Get_Input_Dati_Componente reads it only for PONTE and resets it to
        ' zero for the other types.
        MyFr.TextBox116.Text = String.Format(Mes(412), 0)
        MyFr.TextBox116.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label83.Text = Mes(136)
        PosizionaElemento(2, 0, 1, MyFr.GroupBox171, 1)

        '"Larghezza muro"); 317
        MyFr.GroupBox30.Text = Mes(518)
        ' Surface box read into sup_totale for opaque and window components;
        ' Configura_Panello3_da_TipoComponente disables it for windows.
        MyFr.TextBox11.Text = String.Format(Mes(412), 0)
        MyFr.TextBox11.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label17.Text = Mes(134)
        PosizionaElemento(3, 3, 1, MyFr.GroupBox30, 1)

        'POSIZIONE DEL COMPONENTE 

        MyFr.GroupBox172.Text = Mes(276)
        ' Element count; Set_Input_Dati_Componente overwrites it from VettoreElementi and keeps
        ' the box read-only.
        MyFr.TextBox121.Text = String.Format(Mes(410), 0)

        PosizionaElemento(3, 0, 1, MyFr.GroupBox172, 1)

        'ORIENTAMENTO COMPONENTE
        MyFr.GroupBox115.Text = Mes(275)
        MyFr.ComboBox46.Text = ""
        ' Eight orientation entries (Mes(613) to Mes(620)). The selected index is stored as
        ' Orientazione, so the item order is the stored code. Items are added here without a Clear
        ' first, unlike the other combos.
        For k As Integer = 0 To 7
            MyFr.ComboBox46.Items.Add(Mes(613 + k))
        Next k
        MyFr.ComboBox46.SelectedIndex = 0
        PosizionaElemento(3, 1, 1, MyFr.GroupBox115, 1)
        '###########################################################################
        'covarianza
        MyFr.GroupBox135.Text = Mes(274)

        PosizionaElemento(3, 2, 1, MyFr.GroupBox135, 1)
        '###########################################################################
        MyFr.GroupBox46.Text = Mes(224) 'RESISTENZA SUPERFICIALE A

        ' Cleared, then given a formatted zero entry plus the five presets, six items in all.
        MyFr.ComboBox13.Items.Clear()
        MyFr.ComboBox13.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        'scrive eventuali elementi lista
        MyFr.ComboBox13.Items.Add(String.Format(Mes(413), 0))

        ' e.g. the first preset, 0.17, becomes item 1, right after the zero entry.
        For k As Integer = 0 To Vettore_Restsirenze_SupAB.Length - 1
            MyFr.ComboBox13.Items.Add(String.Format(Mes(413), Vettore_Restsirenze_SupAB(k)))
        Next k

        MyFr.Label34.Text = Mes(128) 'rINVIIO funzione 
        PosizionaElemento(4, 1, 1, MyFr.GroupBox46, 1)

        '###############################################
        MyFr.GroupBox39.Text = Mes(225) 'RESISTENZA SUPERFICIALE B
        ' 'barra combobox

        MyFr.ComboBox12.Items.Clear()
        MyFr.ComboBox12.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        'scrive eventuali elementi lista 
        MyFr.ComboBox12.Items.Add(String.Format(Mes(413), 0))
        ' Built from the same table as ComboBox13, so both surfaces offer identical presets.
        For k As Integer = 0 To Vettore_Restsirenze_SupAB.Length - 1
            MyFr.ComboBox12.Items.Add(String.Format(Mes(413), Vettore_Restsirenze_SupAB(k)))
        Next k

        MyFr.Label33.Text = Mes(128) 'INVIO FUNZIONE 
        PosizionaElemento(4, 2, 1, MyFr.GroupBox39, 1)

        'Resistenza struttura'//392
        MyFr.GroupBox37.Text = Mes(273)
        ' Structure resistance; Set_Input_Dati_Componente locks this box when the component is
        ' connected to the archive.
        MyFr.TextBox27.Text = String.Format(Mes(412), 0)
        MyFr.TextBox27.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label20.Text = Mes(128)
        PosizionaElemento(4, 0, 1, MyFr.GroupBox37, 1)


        'Correzione resistenza(0 nessuna corr)	425 
        MyFr.GroupBox75.Text = Mes(272)
        MyFr.TextBox67.Text = String.Format(Mes(412), 0)
        MyFr.TextBox67.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label13.Text = Mes(128)
        PosizionaElemento(5, 3, 1, MyFr.GroupBox75, 1)

        MyFr.GroupBox173.Text = Mes(271)
        ' Bridge transmittance; it is read only for PONTE and zeroed for the other types.
        MyFr.TextBox134.Text = String.Format(Mes(412), 0)
        MyFr.TextBox134.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label84.Text = Mes(106)
        PosizionaElemento(5, 0, 1, MyFr.GroupBox173, 1)

        'Resistenza totale(DLL)		
        MyFr.GroupBox53.Text = Mes(235)
        ' Result boxes; Set_Output_Dati_Componente fills them, and Get_Output_Dati_Componente
        ' reads them back.
        MyFr.TextBox45.Text = String.Format(Mes(412), 0)
        MyFr.Label41.Text = Mes(129)
        PosizionaElemento(5, 1, 1, MyFr.GroupBox53, 1)


        'Trasmittanza totale(DLL);	
        MyFr.GroupBox52.Text = Mes(236)
        MyFr.TextBox46.Text = String.Format(Mes(412), 0)
        MyFr.Label39.Text = Mes(128)
        PosizionaElemento(4, 3, 1, MyFr.GroupBox52, 1)

        'Trasmittanza limite 
        MyFr.GroupBox116.Text = Mes(237)
        MyFr.TextBox101.Text = String.Format(Mes(412), 0)
        MyFr.Label26.Text = Mes(129)
        PosizionaElemento(5, 2, 1, MyFr.GroupBox116, 1)

        '-----------------------------------------------------------------------------------------------------------------
        'bottone visualizza poligono
        PosizionaBottone_POL_P1(8, 2, MyFr.Button14)

    End Sub

    ''' <summary>
    ''' Sets captions and zero defaults for the solar tab, then loads its images and applies the
    ''' initial state of the shade-fraction toggle.
    ''' </summary>
    Private Sub Load_Input_Solare_Componente(ByVal MyFr As FormMain)
        'solari
        MyFr.TabPage9.Text = Mes(263)

        'ABBAGLIAMENTO ')tasto sommario
        MyFr.GroupBox125.Text = Mes(503)

        'Angolo di ombra proprio 1
        MyFr.GroupBox121.Text = Mes(504)
        ' TextBox103 to TextBox112 are the ten geometric shading inputs; AbilitaFrazioneOmbra
        ' enables or disables them together.
        MyFr.TextBox103.Text = String.Format(Mes(412), 0)
        MyFr.Label89.Text = Mes(136)
        PosizionaElemento(0, 1, 1, MyFr.GroupBox121, 1)


        ' Angolo di ombra proprio 2
        MyFr.GroupBox122.Text = Mes(505)
        MyFr.TextBox104.Text = String.Format(Mes(412), 0)
        MyFr.Label90.Text = Mes(136)
        PosizionaElemento(0, 2, 1, MyFr.GroupBox122, 1)
        '----------------------------------------------------------------------------
        'Angolo di ombra dovuto agli edifici esterni
        MyFr.GroupBox123.Text = Mes(506)
        MyFr.TextBox105.Text = String.Format(Mes(412), 0)
        MyFr.Label91.Text = Mes(136)
        PosizionaElemento(0, 3, 1, MyFr.GroupBox123, 1)

        ' Distanza Strutture ombreggiante 
        MyFr.GroupBox124.Text = Mes(507)
        MyFr.TextBox106.Text = String.Format(Mes(412), 0)
        MyFr.Label92.Text = Mes(124)
        PosizionaElemento(1, 3, 1, MyFr.GroupBox124, 1)

        'omrbreggiatura chiusure oscuranti e tende
        MyFr.GroupBox126.Text = Mes(508)

        'Fattore di Trasmissione Termica
        MyFr.GroupBox127.Text = Mes(509)
        MyFr.TextBox107.Text = String.Format(Mes(412), 0)
        MyFr.Label93.Text = Mes(136)
        PosizionaElemento(0, 1, 1, MyFr.GroupBox127, 1)

        'Riduzione di Tempo
        MyFr.GroupBox128.Text = Mes(510)
        MyFr.TextBox108.Text = String.Format(Mes(412), 0)
        MyFr.Label94.Text = Mes(136)
        PosizionaElemento(0, 2, 1, MyFr.GroupBox128, 1)

        'Indice di trasmissione tenda assieme non presente fattori correttivi
        MyFr.GroupBox131.Text = Mes(511)
        MyFr.TextBox109.Text = String.Format(Mes(412), 0)
        MyFr.Label95.Text = Mes(124)
        PosizionaElemento(0, 3, 1, MyFr.GroupBox131, 1)


        'PROTEZIONE SOLARE INVERNALE()tasto sommario
        MyFr.GroupBox129.Text = Mes(512)

        'Coefficiente di trasmissione era presente limite
        MyFr.GroupBox130.Text = Mes(513)
        MyFr.TextBox110.Text = String.Format(Mes(412), 0)
        MyFr.Label96.Text = Mes(136)
        PosizionaElemento(0, 1, 1, MyFr.GroupBox130, 1)

        'era presente limite grandezza
        MyFr.GroupBox132.Text = Mes(514)
        MyFr.TextBox111.Text = String.Format(Mes(412), 0)
        MyFr.Label97.Text = Mes(136)
        PosizionaElemento(0, 2, 1, MyFr.GroupBox132, 1)

        'era presente distanza ostr  mentre non era en faccia all'abitacolo
        MyFr.GroupBox133.Text = Mes(515)
        MyFr.TextBox112.Text = String.Format(Mes(412), 0)
        MyFr.Label98.Text = Mes(124)
        PosizionaElemento(0, 3, 1, MyFr.GroupBox133, 1)
        'frazione ombra ortogonale
        MyFr.GroupBox134.Visible = False
        MyFr.GroupBox134.Text = Mes(231)

        MyFr.CheckBox1.Text = Mes(238)
        ' TextBox113 holds the direct shade fraction, the only shading input left enabled when
        ' CheckBox1 is checked.
        MyFr.TextBox113.Text = String.Format(Mes(412), 0)
        MyFr.Label99.Text = Mes(137)
        PosizionaElemento_P(MyFr.GroupBox134)
        'disegno immagine componente opaco
        Load_Immagine_Componente(MyFr)

        ' Starts unchecked and is then applied, so on first display the ten geometric inputs are
        ' enabled and TextBox113 is disabled.
        MyFr.CheckBox1.CheckState = CheckState.Unchecked
        AbilitaFrazioneOmbra(MyFr)
    End Sub

    ''' <summary>
    ''' Loads the first three images from the program folder into PictureBox1 to PictureBox3,
    ''' stretched to fit; each file is optional.
    ''' </summary>
    Private Sub Load_Immagine_Componente(ByVal MyFr As FormMain)
        Dim Myname$

        Myname = Application.StartupPath

        If File.Exists(Myname & Immagine1) Then
            MyFr.PictureBox1.Load(Myname & Immagine1)
            MyFr.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        End If

        If File.Exists(Myname & Immagine2) Then
            MyFr.PictureBox2.Load(Myname & Immagine2)
            MyFr.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        If File.Exists(Myname & Immagine3) Then
            MyFr.PictureBox3.Load(Myname & Immagine3)
            MyFr.PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub

    ''' <summary>
    ''' Prepares the window tab: dimensions, areas and transmittances, the two pictures, and the
    ''' shutter and curtain lists whose indices feed the lookup tables.
    ''' </summary>
    Private Sub Load_Finestra_Componente(ByVal MyFr As FormMain)
        Dim Myname As String, k As Integer
        Myname = Application.StartupPath

        '############################################################################################################"  
        'FINESTRA
        '############################################################################################################"  
        'FINESTRA
        MyFr.TabPage11.Text = Mes(239)

        'CalcolaUAutomaticamanete la componente finestra
        MyFr.GroupBox192.Text = ""
        ' The Get_ and Imposta_ routines turn CheckBox11's state into FLag_Calcolo_Aree_finestra.
        MyFr.CheckBox11.Text = Mes(337)

        'TELAIO FINESTRA
        MyFr.GroupBox32.Text = Mes(229)
        ' TextBox13, TextBox12, TextBox141 and TextBox143 are enabled only while automatic area
        ' calculation is checked; see Imposta_grafica_Calcolo_Automatico_Aree_Finestra.
        MyFr.TextBox13.Text = String.Format(Mes(412), 0)
        MyFr.TextBox13.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label19.Text = Mes(136)
        PosizionaElemento(1, 0, 1, MyFr.GroupBox32, 1)

        '"Dimensione larga (risspetto a un ipotetico muro verticale)		
        MyFr.GroupBox31.Text = Mes(230)
        MyFr.TextBox12.Text = String.Format(Mes(412), 0)
        MyFr.TextBox12.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label18.Text = Mes(136)
        PosizionaElemento(1, 1, 1, MyFr.GroupBox31, 1)

        'numero di ante facoltativo
        'Profondita' finestra  874
        MyFr.GroupBox187.Text = Mes(265)
        MyFr.TextBox141.Text = String.Format(Mes(412), 0)
        MyFr.TextBox141.MaxLength = LUNGHEZZA_DATI_NUMERO_COMP
        MyFr.Label134.Text = Mes(1003)
        PosizionaElemento(1, 2, 1, MyFr.GroupBox187, 1)

        'lunghezza ponte traslucido')  						
        MyFr.GroupBox190.Text = Mes(269)
        MyFr.TextBox143.Text = String.Format(Mes(410), 0)
        PosizionaElemento(1, 3, 1, MyFr.GroupBox190, 1)

        'nome tipo componente
        MyFr.GroupBox189.Text = Mes(222)
        ' Starts as the placeholder joined with the type caption. Set_Input_Dati_Componente later
        ' replaces it with either the placeholder alone or the type name, and
        ' Set_Input_Finestra_Componente compares it to decide which boxes to lock.
        MyFr.TextBox142.Text = Mes(277) + Mes(333)
        MyFr.TextBox142.ReadOnly = True
        MyFr.TextBox142.BackColor = Color.Beige
        'posizione del tipo componente(verificare
        PosizionaElemento(2, 0, 3, MyFr.GroupBox189, 1)

        'TIPO DI FINESTRA

        'panello figura componente
        MyFr.GroupBox194.Text = ""
        PosizionaElemento_F(2, 3, 1, MyFr.GroupBox194, 4)

        'carica l immagine
        If File.Exists(Myname & Immagine4) Then
            MyFr.PictureBox4.Load(Myname & Immagine4)
            ' Zoom keeps the picture's proportions, unlike the stretched images.
            MyFr.PictureBox4.SizeMode = PictureBoxSizeMode.Zoom

        End If


        '###########################################at
        'area vuoto(superficie trasparente0)		 
        MyFr.GroupBox117.Text = Mes(232)
        ' Stored as sup_telaio by Get_Input_Finestra_Componente and shown again from that field.
        MyFr.TextBox102.Text = String.Format(Mes(412), 0)
        MyFr.Label23.Text = Mes(134)
        PosizionaElemento(3, 0, 1, MyFr.GroupBox117, 1)

        'lunghezza pinco("		
        MyFr.GroupBox166.Text = Mes(240)
        MyFr.TextBox100.Text = String.Format(Mes(412), 0)
        MyFr.Label123.Text = Mes(129)
        PosizionaElemento(3, 1, 1, MyFr.GroupBox166, 1)

        ' area del telaio
        MyFr.GroupBox119.Text = Mes(234)
        MyFr.TextBox123.Text = String.Format(Mes(412), 0)
        MyFr.Label86.Text = Mes(136)
        PosizionaElemento(4, 0, 1, MyFr.GroupBox119, 1)

        'perimetro telaio()	
        MyFr.GroupBox167.Text = Mes(243)
        MyFr.TextBox114.Text = String.Format(Mes(412), 0)
        MyFr.Label124.Text = Mes(123)
        PosizionaElemento(4, 1, 1, MyFr.GroupBox167, 1)

        'area trasparente
        MyFr.GroupBox118.Text = Mes(233)
        MyFr.TextBox122.Text = String.Format(Mes(412), 0)
        MyFr.Label24.Text = Mes(134)
        PosizionaElemento(5, 0, 1, MyFr.GroupBox118, 1)

        ''lunghezza pinco("		
        MyFr.GroupBox168.Text = Mes(241)
        MyFr.TextBox132.Text = String.Format(Mes(412), 0)
        MyFr.Label125.Text = Mes(129)
        PosizionaElemento(5, 1, 1, MyFr.GroupBox168, 1)

        'Duplicato
        MyFr.GroupBox169.Text = Mes(242)
        MyFr.TextBox133.Text = String.Format(Mes(412), 0)
        ' Read-only from the start; Set_Input_Finestra_Componente unlocks it only for components
        ' that are neither connected nor named.
        MyFr.TextBox133.ReadOnly = True
        MyFr.Label126.Text = Mes(137)

        PosizionaElemento(5, 2, 1, MyFr.GroupBox169, 1)
        'label147 Trasmittanza globale
        MyFr.GroupBox21.Text = Mes(560)
        MyFr.TextBox6.Text = String.Format(Mes(412), 0)
        ' TextBox6 and TextBox146 are display-only; Mostra_Verifica colours TextBox6 by comparing
        ' the two stored values.
        MyFr.TextBox6.ReadOnly = True
        MyFr.Label7.Text = Mes(129)
        PosizionaElemento(6, 1, 1, MyFr.GroupBox21, 1)

        'Trasmittanza limite
        MyFr.GroupBox191.Text = Mes(561)
        MyFr.TextBox146.Text = String.Format(Mes(412), 0)
        MyFr.TextBox146.ReadOnly = True
        MyFr.Label137.Text = Mes(129)
        PosizionaElemento(6, 2, 1, MyFr.GroupBox191, 1)

        'PONTE TERMICO

        'panello figura componente
        MyFr.GroupBox198.Text = ""
        PosizionaElemento_F(3, 2, 1, MyFr.GroupBox198, 2)

        'carica l immagine
        If File.Exists(Myname & Immagine5) Then
            MyFr.PictureBox6.Load(Myname & Immagine5)
            MyFr.PictureBox6.SizeMode = PictureBoxSizeMode.StretchImage

        End If


        'bottone visualizza poligono
        PosizionaBottone_POL_P1(8, 6, MyFr.Button8)
        '-------------------------------------------------------------------------------------
        'TECNICHE RIDUZIONE
        '----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'TECNICHE RIDUZIONE SOLARI
        '----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        MyFr.GroupBox193.Text = Mes(1078)
        'IMPOSTE IN LEGNO ')'panello imposte	
        MyFr.GroupBox154.Text = Mes(1079)

        MyFr.TextBox135.Text = String.Format(Mes(412), 0)
        ' Cleared, then given 14 items, so indices 0 to 13 stay within Permeabilita_Imposte.
        MyFr.ComboBox30.Items.Clear()
        For k = 0 To 13
            MyFr.ComboBox30.Items.Add(Mes(908 + k))
        Next

        ' Index 0 corresponds to the zero entry of Permeabilita_Imposte.
        MyFr.ComboBox30.SelectedIndex = 0
        MyFr.Label88.Text = Mes(128)

        PosizionaElemento_W(0, 0, 3, MyFr.GroupBox154)

        'Frazione di tempo imposte 
        MyFr.GroupBox120.Text = Mes(264)
        ' Time fraction for the shutters, stored as Frazione_Tempo_Imposte.
        MyFr.TextBox70.Text = String.Format(Mes(412), 0)
        MyFr.Label87.Text = Mes(113)

        PosizionaElemento(0, 3, 1, MyFr.GroupBox120, 1)

        '-------------------------------------------------------------
        'TENDE
        MyFr.GroupBox219.Text = Mes(1075)
        MyFr.GroupBox158.Text = Mes(1076)

        MyFr.ComboBox41.Items.Clear()
        ' 21 items, indices 0 to 20, one for each Fattori_Tendaggi entry.
        For k = 0 To 20
            MyFr.ComboBox41.Items.Add(Mes(929 + k))
        Next
        MyFr.ComboBox41.SelectedIndex = 0

        MyFr.TextBox131.Text = String.Format(Mes(412), 0)
        PosizionaElemento_W(0, 0, 3, MyFr.GroupBox158)

    End Sub

    ''' <summary>
    ''' Prepares the hygrometry tab with an empty results grid, a one-entry element list and the
    ''' status labels; Set_Output_Igrometria_Componente_Opaco fills them for a real component.
    ''' </summary>
    Private Sub Load_Igrometria_Componente_Opaco(ByVal MyFr As FormMain)
        'verifica che il componente sia sprovvisto di ponte termico


        'FASE 1 caricamento dati input (ora i dati sono contenuti nell' oggetto componente )
        'NOTA questo oggetto è caricato contestualmente acaricamento dato di input dati componente
        '1 trattasi di chiusura opaca

        MyFr.TabPage15.Text = Mes(1036)
        MyFr.GroupBox209.Text = Mes(1037)

        MyFr.GroupBox209.Visible = True

        '-----------------------------------------------
        ' FASE (2_a) CARICA GRIGLIA INPUT VUOTA
        'SE SI DEVE FARE QUALCOSA SI FACCIA PRIMA




        '------------------------------------------
        'LISTA RILEVAMENTI -riempita su Get_Componente_Igrometria_Opaco()
        MyFr.ComboBox49.Items.Clear()
        ' Only the first, overall entry at this stage; the per-interface entries are added when a
        ' component is shown.
        MyFr.ComboBox49.Items.Add(Mes(1060))
        MyFr.ComboBox49.SelectedIndex = 0

        PosizionaElemento_P1(0, 0, 5, 1, MyFr.GroupBox209, True, 0)

        'RISULTATI CALCOLO
        MyFr.GroupBox210.Text = Mes(974)
        MyFr.GroupBox210.Visible = True

        '1 inserisci in griglia il risultato dI CALCOLO
        'restituisce sup_Trasparente e sup opaca totale 
        LibrayRisultatiLibraryRisultatiIgro.Compila_Grilgia_Risultati_Igro_INIT(MyFr.DataGridView11, Nothing)

        'indicie quale colonna

        PosizionaElemento_P1S(0, 1, 5, 6.5, MyFr.GroupBox210, True, 0)

        '-----------------------------------------------------------
        'verificato visibile                 verificato                  valore SI
        MyFr.Label149.Text = Mes(1046)
        MyFr.Label149.Visible = True


        'verificato tranasparente non condensa
        MyFr.Label107.Text = Mes(1026)
        MyFr.Label107.Visible = True
        '-----------------------------------------------------------
        ' verificato non condensa)'verificato varianteverificato non condensa
        ' verificato condens'verificato varianteverificato non condensa
        MyFr.Label127.Text = Mes(1027)
        MyFr.Label127.Visible = True

        'verificato totalmente schermato')	
        MyFr.Label143.Text = Mes(1029)
        MyFr.Label143.Visible = True
        '----------------------------------------------------------------------------
        '1) SECONDA RIGA

        'verificato frazione superficie traspare'<=5%
        MyFr.Label150.Text = Mes(856) & _
                             Chr(10) & Mes(857) & _
                             Chr(10) & Mes(858) & _
                             Chr(10) & Mes(852) & _
                             Chr(10) & Mes(891) & _
                             Chr(10) & Mes(892) & _
                             Chr(10) & Mes(893) & _
                             Chr(10) & Mes(894) & _
                             Chr(10) & Mes(899) '1036 'VERIFICATO (solo conv)'

        ' Label150 holds nine messages joined by Chr(10), so each one shows on its own line.
        PosizionaControllo(5, 0, MyFr.Label150)

    End Sub

    ''' <summary>
    ''' Only initialises the two result grids empty; values arrive later through
    ''' Set_Output_Dati_Componente.
    ''' </summary>
    Private Sub Load_Output_Dati_Componente(ByVal MyFr As FormMain)
        'OUTPUT dini
        'Output 'Dettaglio risultati elementi
        MyFr.GroupBox50.Text = Mes(227)
        'RISULTATI CALCOLO
        'FASE (2) CARICA GRIGLIA RISULTATI VUOTA
        '+=====================================+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬
        LibrayRisultatiComponente.Compila_Grilgia_Risultati_Componente_INIT(MyFr.DataGridView6, MyFr.DataGridView7, Nothing, Nothing)
    End Sub
#End Region

#Region "Carica il dato dalla griglia a componente"
    ''' <summary>
    ''' Copies the whole page into MyComp. It is passed ByRef so the caller's variable receives the
    ''' changes. Hygrometry results have no getter, since they are only displayed.
    ''' </summary>
    Sub Get_data_from_Panel3(ByVal MyFr As FormMain, ByRef MyComp As LibraryStrutture.EComponente)

        ' The general data runs first: it fixes the type, and the type decides which geometry
        ' boxes are zeroed.
        Get_Input_Dati_Componente(MyFr, MyComp)

        Get_Input_Solare_Componente(MyFr, MyComp)

        Get_Input_Finestra_Componente(MyFr, MyComp)

        Get_Output_Dati_Componente(MyFr, MyComp)

    End Sub

#End Region

#Region "Carica Il dato dalla griglia dal componente"
    ''' <summary>
    ''' Fills the page from MyComp. The tab layout for the type is applied inside
    ''' Set_Input_Dati_Componente before any type-dependent values are written.
    ''' </summary>
    Sub Set_Data_To_Panel3(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente, Optional ByVal Indicetab As Integer = 0)


        Set_Input_Dati_Componente(MyFr, MyComp)

        Set_Input_Solare_Componente(MyFr, MyComp)

        Set_Input_Finestra_Componente(MyFr, MyComp)

        ' The hygrometry refresh runs again at the end of Set_Output_Dati_Componente, so it
        ' happens twice per call.
        Set_Output_Igrometria_Componente_Opaco(MyFr, MyComp)

        Set_Output_Dati_Componente(MyFr, MyComp)


    End Sub

#End Region

#Region "Trattamento dei Dati componente in get e set"
    ''' <summary>
    ''' Reads the general data group. Each empty numeric box first gets a formatted zero, which is
    ''' also written back into the form, and is then converted with CDbl or CInt; non-numeric text
    ''' makes the conversion throw. Boxes that do not apply to the current type are reset to zero in
    ''' both the form and the component.
    ''' </summary>
    Private Sub Get_Input_Dati_Componente(ByVal MyFr As FormMain, ByRef MyComp As LibraryStrutture.EComponente)
        ' CInt rounds a decimal entry; e.g. "3.6" becomes 4 before formatting.
        MyComp.NumeroComponente = String.Format(Mes(410), CInt(MyFr.TextBox14.Text)) 'numero
        MyComp.NomeComponente = Trim(MyFr.TextBox15.Text) ' nome

        'seleziona il tipo opaco o trasparente
        Select Case MyFr.TextBox140.Text
            Case Mes(333)
                'muro 
                MyComp.IComponente.tipo = LibraryDefine.COMPONENTE_TIPO_DLL.OPACO
            Case Mes(334)
                'tetto
                MyComp.IComponente.tipo = LibraryDefine.COMPONENTE_TIPO_DLL.TRASPARENTE
            Case Mes(335)
                'PONTE
                MyComp.IComponente.tipo = LibraryDefine.COMPONENTE_TIPO_DLL.PONTE
        End Select

        'nome tipo componente
        If Trim(MyFr.TextBox124.Text) <> Mes(277) Then
            MyComp.TipoNomeComponente = Trim(MyFr.TextBox124.Text)
        Else
            MyComp.TipoNomeComponente = ""

        End If
        'solo per ponte termico
        Select Case MyComp.IComponente.tipo

            ' Bridge: the length box becomes both sup_totale and Lunghezza_Ponte, and the window
            ' sizes, wall width and frame width are forced to zero.
            Case LibraryDefine.COMPONENTE_TIPO_DLL.PONTE
                'ponte termico
                If MyFr.TextBox116.Text = "" Then MyFr.TextBox116.Text = String.Format(Mes(412), 0)
                MyComp.IComponente.sup_totale = String.Format(Mes(412), CDbl(MyFr.TextBox116.Text))
                'aggiunto
                MyComp.Lunghezza_Ponte = MyComp.IComponente.sup_totale

                'dicahra che i tutto il componente è un ponte
                MyComp.Altezza = (String.Format(Mes(412), 0))
                MyFr.TextBox13.Text = (String.Format(Mes(412), 0))

                MyFr.TextBox12.Text = (String.Format(Mes(412), 0))
                MyComp.Larghezza = (String.Format(Mes(412), 0))


                MyFr.TextBox11.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox141.Text = (String.Format(Mes(412), 0))
                MyComp.Larghezza_Legno = (String.Format(Mes(412), 0))

                If MyFr.TextBox134.Text = "" Then MyFr.TextBox134.Text = String.Format(Mes(412), 0)
                MyComp.IComponente.Trasm_ponte = String.Format(Mes(412), CDbl(MyFr.TextBox134.Text))


                'seleziona opaco
            Case LibraryDefine.COMPONENTE_TIPO_DLL.TRASPARENTE
                MyFr.TextBox116.Text = (String.Format(Mes(412), 0))
                MyComp.Lunghezza_Ponte = (String.Format(Mes(412), 0))
                If MyFr.TextBox141.Text = "" Then MyFr.TextBox141.Text = String.Format(Mes(412), 0)
                MyComp.Larghezza_Legno = (String.Format(Mes(412), CDbl(MyFr.TextBox141.Text)))

                If MyFr.TextBox13.Text = "" Then MyFr.TextBox13.Text = String.Format(Mes(412), 0)
                MyComp.Altezza = String.Format(Mes(412), CDbl(MyFr.TextBox13.Text))

                If MyFr.TextBox12.Text = "" Then MyFr.TextBox12.Text = String.Format(Mes(412), 0)
                MyComp.Larghezza = (String.Format(Mes(412), CDbl(MyFr.TextBox12.Text)))
                If MyFr.TextBox11.Text = "" Then
                    MyFr.TextBox11.Text = String.Format(Mes(412), 0)
                End If
                MyComp.IComponente.sup_totale = (String.Format(Mes(412), CDbl(MyFr.TextBox11.Text)))


                MyFr.TextBox134.Text = String.Format(Mes(412), (0))
                MyComp.IComponente.Trasm_ponte = (String.Format(Mes(412), 0))

            ' Opaque: only the surface in TextBox11 is kept; every window and bridge value is
            ' zeroed.
            Case LibraryDefine.COMPONENTE_TIPO_DLL.OPACO
                'COMPONENTE OPACO

                MyFr.TextBox116.Text = (String.Format(Mes(412), 0))
                MyComp.Lunghezza_Ponte = (String.Format(Mes(412), 0))

                MyFr.TextBox13.Text = (String.Format(Mes(412), 0))
                MyComp.Altezza = (String.Format(Mes(412), 0))

                MyFr.TextBox12.Text = (String.Format(Mes(412), 0))
                MyComp.Larghezza = (String.Format(Mes(412), 0))

                MyFr.TextBox141.Text = (String.Format(Mes(412), 0))
                MyComp.Larghezza_Legno = (String.Format(Mes(412), 0))

                If MyFr.TextBox11.Text = "" Then MyFr.TextBox11.Text = String.Format(Mes(412), 0)
                MyComp.IComponente.sup_totale = (String.Format(Mes(412), CDbl(MyFr.TextBox11.Text)))

                MyFr.TextBox134.Text = (String.Format(Mes(412), 0))
                MyComp.IComponente.Trasm_ponte = (String.Format(Mes(412), 0))

        End Select

        'frame orientamento componente
        MyComp.Orientazione = MyFr.ComboBox46.SelectedIndex
        ' Stored as the colour combo's index, which is -1 when nothing is selected.
        MyComp.IComponente.Id_Colore = MyFr.ComboBox47.SelectedIndex

        '----------------------------------------------------------------------------
        'aggiunto resistenza superfciale A solo nel caso di pavimentazione
        If MyFr.ComboBox13.Text = "" Then MyFr.ComboBox13.Text = String.Format(Mes(412), 0)
        ' The text, not the index, is read, so a typed value is accepted as well as a preset; it
        ' is stored through the Mes(413) pattern, like the list items.
        MyComp.IComponente.ResistenzaSuperficialeA = String.Format(Mes(413), CDbl(MyFr.ComboBox13.Text))

        'cambiato 
        If MyFr.ComboBox12.Text = "" Then MyFr.ComboBox12.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.ResistenzaSuperficialeB = (String.Format(Mes(413), CDbl(MyFr.ComboBox12.Text)))
        'RES STRUTTURE AGGIUNTA
        If MyFr.TextBox27.Text = "" Then MyFr.TextBox27.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.Resistenza_Struttura = (String.Format(Mes(412), CDbl(MyFr.TextBox27.Text)))
        'PERCENTUALE Fattore correttivo
        If MyFr.TextBox67.Text = "" Then MyFr.TextBox67.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.Correz_Resistenza = (String.Format(Mes(412), CDbl(MyFr.TextBox67.Text)))


    End Sub

    ''' <summary>
    ''' Writes the general data group, setting up the tab layout for MyComp's type before filling
    ''' the type-dependent boxes.
    ''' </summary>
    Private Sub Set_Input_Dati_Componente(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)
        MyFr.TextBox14.Text = (Trim(MyComp.NumeroComponente)) 'numero
        MyFr.TextBox15.Text = (Trim(MyComp.NomeComponente)) ' nome
        ''tilo
        MyFr.TextBox140.Text = Mes(333 + LibraryDefine.ConvTipoC_Form(MyComp.IComponente.tipo))

        Configura_Panello3_da_TipoComponente(MyFr, MyComp)

        ' An empty name shows the placeholder in both type-name boxes;
        ' Set_Input_Finestra_Componente later compares TextBox142 with that placeholder.
        If MyComp.TipoNomeComponente = "" Then
            'nome tipo componente
            MyFr.TextBox124.Text = Mes(277)
            MyFr.TextBox142.Text = Mes(277)
        Else

            MyFr.TextBox124.Text = Trim(MyComp.TipoNomeComponente)
            MyFr.TextBox142.Text = Trim(MyComp.TipoNomeComponente)
        End If
        'solo per ponte termico
        Select Case MyComp.IComponente.tipo

            Case LibraryDefine.COMPONENTE_TIPO_DLL.PONTE
                'ponte termico
                MyFr.TextBox116.Text = (String.Format(Mes(412), MyComp.IComponente.sup_totale))

                MyFr.TextBox13.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox12.Text = (String.Format(Mes(412), 0))

                MyFr.TextBox11.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox141.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox134.Text = (String.Format(Mes(412), MyComp.IComponente.Trasm_ponte))


            Case LibraryDefine.COMPONENTE_TIPO_DLL.TRASPARENTE
                'seleziona trasparente

                'solo per ponte termico
                MyFr.TextBox116.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox141.Text = (String.Format(Mes(412), MyComp.Larghezza_Legno))

                ' Only the window branch shows stored sizes; the other types show zeros in the
                ' same boxes.
                MyFr.TextBox13.Text = (String.Format(Mes(412), MyComp.Altezza))
                MyFr.TextBox12.Text = (String.Format(Mes(412), MyComp.Larghezza))
                MyFr.TextBox11.Text = (String.Format(Mes(412), MyComp.IComponente.sup_totale))


                MyFr.TextBox134.Text = (String.Format(Mes(412), 0))

            Case LibraryDefine.COMPONENTE_TIPO_DLL.OPACO
                ' COMPONENTE OPACO 
                MyFr.TextBox116.Text = (String.Format(Mes(412), 0))

                MyFr.TextBox141.Text = (String.Format(Mes(412), 0))

                MyFr.TextBox13.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox12.Text = (String.Format(Mes(412), 0))
                MyFr.TextBox11.Text = (String.Format(Mes(412), MyComp.IComponente.sup_totale))

                MyFr.TextBox134.Text = (String.Format(Mes(412), 0))
        End Select

        ' n_el is recomputed from the element list: Nothing or an empty list gives 0, otherwise
        ' the count, e.g. 4 for a list of 4. A nonzero Count is taken as True.
        If MyComp.VettoreElementi Is Nothing Then
            MyComp.IComponente.n_el = 0
        Else
            If MyComp.VettoreElementi.Count Then
                'componente con elementi
                MyComp.IComponente.n_el = MyComp.VettoreElementi.Count
            Else
                'componente senza elementi
                MyComp.IComponente.n_el = 0
            End If
        End If
        ' Made editable only while the text is written, then locked again.
        MyFr.TextBox121.ReadOnly = False
        MyFr.TextBox121.Text = (Trim(MyComp.IComponente.n_el)) 'numero

        MyFr.TextBox121.ReadOnly = True


        'frame orientamento componente
        MyFr.ComboBox46.SelectedIndex = MyComp.Orientazione
        MyFr.ComboBox47.SelectedIndex = MyComp.IComponente.Id_Colore

        MyFr.ComboBox13.Text = String.Format(Mes(413), MyComp.IComponente.ResistenzaSuperficialeA)

        MyFr.ComboBox12.Text = String.Format(Mes(413), MyComp.IComponente.ResistenzaSuperficialeB)
        'aggiunto resitenza struttre per adesso disattivato da verificare dopo prove complete
        MyFr.TextBox27.Text = String.Format(Mes(412), MyComp.IComponente.Resistenza_Struttura)

        'concorda termici sono anche da input leggero
        If MyComp.ConnessoAdArchivio = 1 Then

            MyFr.TextBox134.ReadOnly = True
            MyFr.TextBox27.ReadOnly = True
            'originale
            MyComp.ConnessoAdArchivio = 1

            'concorda termici sono anche da input originale
        Else
            MyFr.TextBox134.ReadOnly = False
            MyFr.TextBox27.ReadOnly = False
            'originale
            MyComp.ConnessoAdArchivio = 0

        End If

    End Sub

    ''' <summary>
    ''' Reads the eleven shading boxes into the component, giving empty ones a formatted zero, and
    ''' turns CheckBox1 into Sceta_Ombra.
    ''' </summary>
    Private Sub Get_Input_Solare_Componente(ByVal MyFr As FormMain, ByRef MyComp As LibraryStrutture.EComponente)

        '''''''''''''''''''''''''''''''''abbaglimento''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'sono solo dati di inpu(sono ostruzioni linee renti per opaco , parziali la168075 è tutto), almeno voce angolo di ombra 
        'sono solo dati di inpu(livello 1, 2,3, livello 3)(linee r5enti per apco , parziali la168075 è tutto)

        'alberi 1 2 si possono mettere al primo e secondo ,  gli edifici esterni sono al secondo livello cioè il terzo assieme
        If MyFr.TextBox103.Text = "" Then MyFr.TextBox103.Text = (String.Format(Mes(412), 0))
        MyComp.Altezza_Media_Comp_EXT = (String.Format(Mes(412), CDbl(MyFr.TextBox103.Text)))

        If MyFr.TextBox104.Text = "" Then MyFr.TextBox104.Text = (String.Format(Mes(412), 0))
        MyComp.Altezza_Ostruzione_Esterna = String.Format(Mes(412), CDbl(MyFr.TextBox104.Text))

        If MyFr.TextBox105.Text = "" Then MyFr.TextBox105.Text = (String.Format(Mes(412), 0))
        MyComp.Distanza_Ostruzione_Esterna = String.Format(Mes(412), CDbl(MyFr.TextBox105.Text))

        If MyFr.TextBox106.Text = "" Then MyFr.TextBox106.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Angolo_Ombra_Esterni = String.Format(Mes(412), CDbl(MyFr.TextBox106.Text))

        '''''''''''''''''''''''''''''''''''''''aggetti orizzontali dispositivi ombreggianti'''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'All'allineamento con parte verticale del componente(orizzontalmente).
        If MyFr.TextBox107.Text = "" Then MyFr.TextBox107.Text = (String.Format(Mes(412), 0))
        MyComp.Estensione_Aggetto_Orizzontale = String.Format(Mes(412), CDbl(MyFr.TextBox107.Text))

        'InCentro del componente proiezione rispetto alla parte verticale del componete(orizzontalmente).
        If MyFr.TextBox108.Text = "" Then MyFr.TextBox108.Text = String.Format(Mes(412), 0)
        MyComp.Distanza_Centro_Aggetto_Orizzontale = String.Format(Mes(412), CDbl(MyFr.TextBox108.Text))

        'Angolo dell'ombra(da reinserire elim poi Trasmittanza 2)
        If MyFr.TextBox109.Text = "" Then MyFr.TextBox109.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.Angolo_Ombra_Agg_Oriz = String.Format(Mes(412), CDbl(MyFr.TextBox109.Text))
        '''''''''''''''''''''''''''''''''''''''''aggetti verticali dispositivi ombreggianti'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'All'allineamento con parte verticale del componente(orizzontalmente).
        If MyFr.TextBox110.Text = "" Then MyFr.TextBox110.Text = String.Format(Mes(412), 0)
        MyComp.Estensione_Aggetto_Verticale = String.Format(Mes(412), CDbl(MyFr.TextBox110.Text))
        'Al'allineamento con parte orizzontale del componente(orizzontalmente).
        If MyFr.TextBox111.Text = "" Then MyFr.TextBox111.Text = String.Format(Mes(412), 0)
        MyComp.Distanza_Centro_Aggetto_Verticale = String.Format(Mes(412), CDbl(MyFr.TextBox111.Text))
        'frazione ombra orizzontale mentre la verticale può anche non essere adiacente
        If MyFr.TextBox112.Text = "" Then MyFr.TextBox112.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.Angolo_Ombra_Agg_Verti = String.Format(Mes(412), CDbl(MyFr.TextBox112.Text))
        'conosce l answer...
        If MyFr.TextBox113.Text = "" Then MyFr.TextBox113.Text = String.Format(Mes(412), 0)
        MyComp.IComponente.Fraz_ombra = String.Format(Mes(412), CDbl(MyFr.TextBox113.Text))

        ' Checked gives 1. Unchecked and Indeterminate give 0 and force the box to Unchecked, so
        ' only two states are ever kept.
        Select Case MyFr.CheckBox1.CheckState
            Case CheckState.Checked
                MyFr.CheckBox1.CheckState = CheckState.Checked
                MyComp.IComponente.Sceta_Ombra = 1
            Case Else
                MyFr.CheckBox1.CheckState = CheckState.Unchecked
                MyComp.IComponente.Sceta_Ombra = 0

        End Select

    End Sub

    ''' <summary>
    ''' Mirrors Get_Input_Solare_Componente: each box receives the same field it is read into, and
    ''' AbilitaFrazioneOmbra then enables either the shade fraction or the geometric inputs.
    ''' </summary>
    Private Sub Set_Input_Solare_Componente(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)
        '0'valore momentaneo??????
        'sono solo dati di input, almneo voce angolo di ombra verificare
        'sono solo dati di inpu(livello 1, 2,3, livello 3)(linee r5enti per apco , parziali la168075 è tutto)
        MyFr.TextBox103.Text = String.Format(Mes(412), MyComp.Altezza_Media_Comp_EXT)

        MyFr.TextBox104.Text = String.Format(Mes(412), MyComp.Altezza_Ostruzione_Esterna)

        MyFr.TextBox105.Text = String.Format(Mes(412), MyComp.Distanza_Ostruzione_Esterna)

        MyFr.TextBox106.Text = String.Format(Mes(412), MyComp.IComponente.Angolo_Ombra_Esterni)

        MyFr.TextBox107.Text = String.Format(Mes(412), MyComp.Estensione_Aggetto_Orizzontale)

        MyFr.TextBox108.Text = String.Format(Mes(412), MyComp.Distanza_Centro_Aggetto_Orizzontale)
        'Angolo anche se non definito da progetto apposito
        MyFr.TextBox109.Text = String.Format(Mes(412), MyComp.IComponente.Angolo_Ombra_Agg_Oriz)
        '''''''''''''''''''''''''''''''''''''''''aggetti verticali dispositivi ombreggianti'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'All'allineamento con parte verticale del componente(orizzontalmente).
        MyFr.TextBox110.Text = String.Format(Mes(412), MyComp.Estensione_Aggetto_Verticale)
        'Al'allineamento con parte orizzontale del componente(orizzontalmente).
        MyFr.TextBox111.Text = String.Format(Mes(412), MyComp.Distanza_Centro_Aggetto_Verticale)

        'frazione ombra orizzontale mentre la verticale può anche non essere adiacente
        MyFr.TextBox112.Text = String.Format(Mes(412), MyComp.IComponente.Angolo_Ombra_Agg_Verti)

        'conosce
        MyFr.TextBox113.ReadOnly = False

        MyFr.TextBox113.Text = String.Format(Mes(412), MyComp.IComponente.Fraz_ombra)

        ' Any value other than 1 is shown unchecked and normalised to 0.
        Select Case MyComp.IComponente.Sceta_Ombra
            Case 1
                MyFr.CheckBox1.CheckState = CheckState.Checked
                MyComp.IComponente.Sceta_Ombra = 1
            Case Else
                MyFr.CheckBox1.CheckState = CheckState.Unchecked
                MyComp.IComponente.Sceta_Ombra = 0
        End Select


        AbilitaFrazioneOmbra(MyFr)

    End Sub

    ''' <summary>
    ''' Reads the window tab. The area-calculation flag is written to the shared
    ''' ComponenteTemporaneo, not to MyComp; every other value goes to MyComp after the usual
    ''' empty-to-zero step. Each box here is written back to the same field by
    ''' Set_Input_Finestra_Componente, so a new field needs both halves.
    ''' </summary>
    Private Sub Get_Input_Finestra_Componente(ByVal MyFr As FormMain, ByRef MyComp As LibraryStrutture.EComponente)
        Select Case MyFr.CheckBox11.CheckState
            Case CheckState.Checked
                'diretto
                ComponenteTemporaneo.FLag_Calcolo_Aree_finestra = 1

            ' Indeterminate counts as unchecked.
            Case CheckState.Unchecked, CheckState.Indeterminate
                'non calcolare in automatico dimensioni e telaio
                ComponenteTemporaneo.FLag_Calcolo_Aree_finestra = 0
        End Select

        'area vuoto(superficie trasparente0)	       
        If MyFr.TextBox102.Text = "" Then MyFr.TextBox102.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.sup_telaio = (String.Format(Mes(412), CDbl(MyFr.TextBox102.Text)))


        ''lunghezza pinco("		
        If MyFr.TextBox100.Text = "" Then MyFr.TextBox100.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Trasmittanza_Telaio = (String.Format(Mes(412), CDbl(MyFr.TextBox100.Text)))


        'numero ante donaggio

        If MyFr.TextBox143.Text = "" Then MyFr.TextBox143.Text = String.Format(Mes(410), 0)
        ' Uses the integer pattern Mes(410), as the component number does; CInt rounds decimals.
        MyComp.Numero_Ante = String.Format(Mes(410), CInt(MyFr.TextBox143.Text), Mes(410))



        ''area trasparente
        If MyFr.TextBox122.Text = "" Then MyFr.TextBox122.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.sup_trasparente = (String.Format(Mes(412), CDbl(MyFr.TextBox122.Text)))

        ''lunghezza pinco("		
        If MyFr.TextBox132.Text = "" Then MyFr.TextBox132.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Trasmittanza_Vetro = (String.Format(Mes(412), CDbl(MyFr.TextBox132.Text)))

        ''Duplicato
        '########### fiendu termic transparent######################################
        If MyFr.TextBox6.Text = "" Then MyFr.TextBox6.Text = (String.Format(Mes(412), 0))
        MyComp.Trasmittanza_Globale = (String.Format(Mes(412), CDbl(MyFr.TextBox6.Text)))

        ''Duplicato
        '########### fiendu termic transparent######################################
        If MyFr.TextBox146.Text = "" Then MyFr.TextBox146.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Limite_Trasm_Trasparente = (String.Format(Mes(412), CDbl(MyFr.TextBox146.Text)))

        ''Duplicato
        If MyFr.TextBox133.Text = "" Then MyFr.TextBox133.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Fattore_Solare_G = (String.Format(Mes(412), CDbl(MyFr.TextBox133.Text)))


        'perimetro telaio()	
        If MyFr.TextBox123.Text = "" Then MyFr.TextBox123.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.perimetro_ponte = (String.Format(Mes(412), CDbl(MyFr.TextBox123.Text)))


        'perimetro telaio()	
        If MyFr.TextBox114.Text = "" Then MyFr.TextBox114.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Trasmittanza_Ponte = (String.Format(Mes(412), CDbl(MyFr.TextBox114.Text)))

        '--------------------------------------------------------------------------------------------------
        'TECNICHE RIDUZIONE SOLARE
        '--------------------------------------------------------------------------------------------------


        'IMPOSTE IN LEGNO ')'panello imposte	
        If MyFr.TextBox135.Text = "" Then MyFr.TextBox135.Text = (String.Format(Mes(414), 0))
        ' Uses the Mes(414) pattern, the same one Gestione_Componente_Permeabilita uses when it
        ' refills this box from the shutters list.
        MyComp.IComponente.Res_Addizionale_Imposte = (String.Format(Mes(414), CDbl(MyFr.TextBox135.Text)))
        ' Index into the shutters list; Set_Input_Finestra_Componente uses it to re-select the
        ' same item.
        MyComp.Indice_Fattore_Imposte = MyFr.ComboBox30.SelectedIndex

        'fratazione temporale imposte()	  
        If MyFr.TextBox70.Text = "" Then MyFr.TextBox70.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Frazione_Tempo_Imposte = (String.Format(Mes(412), CDbl(MyFr.TextBox70.Text)))
        '-----------------------
        'TENDE
        MyComp.Indice_Fattore_Tenda = MyFr.ComboBox41.SelectedIndex
        If MyFr.TextBox131.Text = "" Then MyFr.TextBox131.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.Fattore_Tenda = String.Format(Mes(412), CDbl(MyFr.TextBox131.Text))
        '---------------------

    End Sub

    ''' <summary>
    ''' Fills the window tab from MyComp, then decides which thermal boxes are locked, and finally
    ''' colours the global transmittance.
    ''' </summary>
    Private Sub Set_Input_Finestra_Componente(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)

        ' Only 0 and 1 are handled; any other value leaves the checkbox as it was before
        ' Imposta_grafica_Calcolo_Automatico_Aree_Finestra reads it.
        Select Case MyComp.FLag_Calcolo_Aree_finestra
            Case 1
                MyFr.CheckBox11.CheckState = CheckState.Checked
            Case 0
                MyFr.CheckBox11.CheckState = CheckState.Unchecked
        End Select
        ' Also copies the checkbox state into ComponenteTemporaneo.FLag_Calcolo_Aree_finestra.
        Imposta_grafica_Calcolo_Automatico_Aree_Finestra(MyFr)


        'area vuoto(superficie trasparente0)	             
        MyFr.TextBox102.Text = (String.Format(Mes(412), MyComp.IComponente.sup_telaio))


        ''lunghezza pinco("		
        MyFr.TextBox100.Text = String.Format(Mes(412), MyComp.IComponente.Trasmittanza_Telaio)


        'componente finestra

        ''area vetror
        MyFr.TextBox122.Text = String.Format(Mes(412), MyComp.IComponente.sup_trasparente)

        'numero ante donaggio
        MyFr.TextBox143.Text = String.Format(Mes(410), MyComp.Numero_Ante)


        ''lunghezza pinco("		
        MyFr.TextBox132.Text = String.Format(Mes(412), MyComp.IComponente.Trasmittanza_Vetro)


        '########### fiendu termic transparent######################################
        '''label147 Trasmittanza globale


        'Duplicato
        MyFr.TextBox6.ReadOnly = False

        ' TextBox6 and TextBox146 are unlocked only while their text is written and are left
        ' read-only.
        MyFr.TextBox6.Text = (String.Format(Mes(412), MyComp.Trasmittanza_Globale))
        MyFr.TextBox6.ReadOnly = True
        '########### fiendu termic transparent######################################
        'Trasmittanza limite	
        'Duplicato
        MyFr.TextBox146.ReadOnly = False
        MyFr.TextBox146.Text = (String.Format(Mes(412), MyComp.IComponente.Limite_Trasm_Trasparente))
        MyFr.TextBox146.ReadOnly = True


        'Valore Duplicato
        MyFr.TextBox133.Text = (String.Format(Mes(412), MyComp.IComponente.Fattore_Solare_G))

        'perimetro ponte()	
        MyFr.TextBox123.Text = (String.Format(Mes(412), MyComp.IComponente.perimetro_ponte))

        'perimetro telaio()	
        MyFr.TextBox114.Text = (String.Format(Mes(412), MyComp.IComponente.Trasmittanza_Ponte))

        '--------------------------------------------------------------------------------------------------
        'TECNICHE RIDUZIONE SOLARE
        '--------------------------------------------------------------------------------------------------


        'IMPOSTE IN LEGNO ')'panello imposte	
        ' The item first: its handler shows that item's resistance, then the stored one is shown.
        MyFr.ComboBox30.SelectedIndex = (MyComp.Indice_Fattore_Imposte)
        'IMPOSTE IN LEGNO ')'panello imposte	
        MyFr.TextBox135.Text = (String.Format(Mes(414), MyComp.IComponente.Res_Addizionale_Imposte))

        'fratazione temporale imposte()	  
        MyFr.TextBox70.Text = (String.Format(Mes(412), MyComp.IComponente.Frazione_Tempo_Imposte))


        'fratazione temporale imposte()	 
        'TENDE
        MyFr.ComboBox41.SelectedIndex = MyComp.Indice_Fattore_Tenda
        ' Same order as the shutters: the curtain index is restored first and the stored factor is
        ' written after it, so the stored value is the one left in the box.
        MyFr.TextBox131.Text = (String.Format(Mes(412), MyComp.IComponente.Fattore_Tenda))

        ' Three cases. A connected component locks the frame, bridge and glass transmittances and
        ' the solar factor. With the placeholder in TextBox142 (no type name) they are unlocked
        ' and the flag is set to 0. Any other type name locks them and sets the flag to 1, so a
        ' named component is treated as connected.
        If (MyComp.ConnessoAdArchivio = 1) Then

            MyFr.TextBox100.ReadOnly = True
            MyFr.TextBox114.ReadOnly = True
            'aggiunto solo e mancante rispetto a quello di archiio 28/2/12
            MyFr.TextBox132.ReadOnly = True

            MyFr.TextBox133.ReadOnly = True

            'originale
            MyComp.ConnessoAdArchivio = 1
            'varietur
        ElseIf MyFr.TextBox142.Text = Mes(277) Then
            MyFr.TextBox100.ReadOnly = False
            MyFr.TextBox114.ReadOnly = False
            MyFr.TextBox132.ReadOnly = False
            MyFr.TextBox133.ReadOnly = False


            'originale
            MyComp.ConnessoAdArchivio = 0
        Else

            ' in scheda
            MyFr.TextBox100.ReadOnly = True
            MyFr.TextBox114.ReadOnly = True
            'aggiunto solo e mancante rispetto a quello di archiio 28/2/12
            MyFr.TextBox132.ReadOnly = True

            MyFr.TextBox133.ReadOnly = True

            'originale
            MyComp.ConnessoAdArchivio = 1

        End If
        '-----------------------------

        Mostra_Verifica(MyFr)


    End Sub
    ''' <summary>
    ''' Rebuilds the hygrometry element list, result grid and status labels from MyComp.Igrometria.
    ''' It returns at once when VettoreElementi is Nothing, leaving the previous display in place.
    ''' </summary>
    Sub Set_Output_Igrometria_Componente_Opaco(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)

        'aggiorna RISULTATI CALCOLO
        'FASE (2) CARICA GRIGLIA RISULTATI VUOTA
        '+=====================================+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬


        'aggiorna label risultati
        If (MyComp.VettoreElementi Is Nothing) Then Exit Sub


        ' Cleared and rebuilt on every refresh, so the entries never accumulate.
        MyFr.ComboBox49.Items.Clear()
        ' FASE 4) MOSTRO RISULTATI IN TAB ELEMENTO
        'AGGIORNAL sEGUENTE RIEMPIO CBOX LISTA ELEMENTI

        MyFr.ComboBox49.Items.Add(Mes(1060))

        Dim Q As Integer
        ' One entry per adjacent pair of elements: with Count elements there are Count - 1 entries
        ' after the first, e.g. 3 elements give pairs 1-2 and 2-3. With 0 or 1 element the loop
        ' does not run.
        For Q = 1 To MyComp.VettoreElementi.Count - 1
            MyFr.ComboBox49.Items.Add(Mes(1061) + String.Format(Mes(410), Q) + Mes(1062) + String.Format(Mes(410), Q + 1))

        Next

        ' Index 0 is the first, overall entry, and the grid below is filled for it.
        MyFr.ComboBox49.SelectedIndex = 0


        LibrayRisultatiLibraryRisultatiIgro.Set_Dati_GrigliaRisultati_Igro(MyFr.DataGridView11, MyFr.ComboBox49.SelectedIndex, MyComp)

        ' Each flag selects a message by offset; e.g. flagcondensa 1 gives Mes(1026).
        MyFr.Label107.Text = Mes(1025 + MyComp.Igrometria.flagcondensa)

        MyFr.Label149.Text = Mes(1045 + MyComp.Igrometria.flagcondensa_SUP)

        MyFr.Label143.Text = Mes(1029 + MyComp.Igrometria.flagverifica)

        'DERSCRizione flag
        Dim MyFlag As Integer
        ' Combines both flags into one code; e.g. flagverifica 1 and flagcondensa 1 give 11 and
        ' Mes(1028). Codes other than 0, 1, 10 and 11 leave Label127 unchanged.
        MyFlag = MyComp.Igrometria.flagverifica * 10 + MyComp.Igrometria.flagcondensa

        Select Case MyFlag

            Case 0
                MyFr.Label127.Text = ""
            Case 1
                MyFr.Label127.Text = Mes(1027)
            Case 10
                MyFr.Label127.Text = ""
                'PRENDERE COCLUSIONI BEES
            Case 11
                MyFr.Label127.Text = Mes(1028)

        End Select
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''PRIMA RIGA FINE+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬

    End Sub

    ''' <summary>
    ''' Reads the two result boxes back: TextBox45 into trasmittanza and TextBox46 into resistenza,
    ''' the same pairing Set_Output_Dati_Componente uses.
    ''' </summary>
    Private Sub Get_Output_Dati_Componente(ByVal MyFr As FormMain, ByRef MyComp As LibraryStrutture.EComponente)

        'OUTPUT dini
        'Output 'Dettaglio risultati elementi

        'RISULTATI CALCOLO
        'FASE (2) CARICA GRIGLIA RISULTATI VUOTA
        '+=====================================+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬
        If MyFr.TextBox45.Text = "" Then MyFr.TextBox45.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.trasmittanza = (String.Format(Mes(412), CDbl(MyFr.TextBox45.Text)))

        If MyFr.TextBox46.Text = "" Then MyFr.TextBox46.Text = (String.Format(Mes(412), 0))
        MyComp.IComponente.resistenza = (String.Format(Mes(412), CDbl(MyFr.TextBox46.Text)))
    End Sub

    ''' <summary>
    ''' Writes the results and resistances, colours TextBox45, refreshes both result grids and then
    ''' the hygrometry tab.
    ''' </summary>
    Sub Set_Output_Dati_Componente(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)
        MyFr.TextBox45.Text = (String.Format(Mes(412), MyComp.IComponente.trasmittanza))

        ' Verifica_TRASM equal to 1 turns the box Tomato; any other value, 0 included, turns it
        ' LightGreen.
        If Not MyComp.IComponente.Verifica_TRASM = 1 Then
            MyFr.TextBox45.BackColor = Color.LightGreen
        Else
            MyFr.TextBox45.BackColor = Color.Tomato
        End If

        MyFr.TextBox46.Text = (String.Format(Mes(412), MyComp.IComponente.resistenza))


        MyFr.TextBox27.Text = (String.Format(Mes(412), MyComp.IComponente.Resistenza_Struttura))

        MyFr.TextBox67.Text = (String.Format(Mes(412), MyComp.IComponente.Correz_Resistenza))
        'label147 Trasmittanza globale
        MyFr.TextBox101.ReadOnly = False
        ' The limit is written while the box is briefly editable, and the box is then left
        ' read-only.
        MyFr.TextBox101.Text = (String.Format(Mes(412), MyComp.IComponente.Limite_Trasm))
        MyFr.TextBox101.ReadOnly = True


        'OUTPUT dini
        'Output 'Dettaglio risultati elementi

        'RISULTATI CALCOLO
        'FASE (2) CARICA GRIGLIA RISULTATI VUOTA
        '+=====================================+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬
        LibrayRisultatiComponente.Set_Dati_GrigliaRisultati_Componente(MyFr.DataGridView6, MyFr.DataGridView7, MyComp)
        'AGGIORNA DATI IGROMETRIA
        Set_Output_Igrometria_Componente_Opaco(MyFr, MyComp)

        '''''''''''''''''''''''''''''''''''''''''''''''''PRIMA RIGRA FINE+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++|¬
    End Sub
#End Region

    ''' <summary>
    ''' First makes every type-dependent group visible and drops every tab page after the first,
    ''' then hides groups and re-adds pages for the type. A type outside the three cases ends with
    ''' everything visible and only the first tab.
    ''' </summary>
    Sub Configura_Panello3_da_TipoComponente(ByVal MyFr As FormMain, ByVal MyComp As LibraryStrutture.EComponente)
        Dim Pos As Integer
        '--------------------------------------
        MyFr.GroupBox171.Visible = True
        MyFr.GroupBox173.Visible = True
        '----------------------------
        ''finestra
        '   finestrino
        MyFr.GroupBox32.Visible = True
        MyFr.GroupBox31.Visible = True
        '''lunghezza ponte
        MyFr.GroupBox30.Visible = True
        '''POSIZIONE DEL COMPONENTE '
        MyFr.GroupBox172.Visible = True
        '    ' covarianza
        MyFr.GroupBox135.Visible = True
        'RES SUPERFICIALE A
        MyFr.GroupBox46.Visible = True

        '    'm superficiale 2
        MyFr.GroupBox39.Visible = True
        'area vuoto (dpoer)
        MyFr.GroupBox37.Visible = True
        ''correzione resistenza(0 nessuna corr)	425 
        MyFr.GroupBox75.Visible = True
        'UNI 7357 11
        '   'd) POSIZIONE DEL COMPONENTE []
        '--------------------------------------------------------------------------------------------------
        'CARATTERISTICHE TERMICHE COMPONENTE
        '--------------------------------------------------------------------------------------------------
        MyFr.GroupBox53.Visible = True
        MyFr.GroupBox52.Visible = True
        MyFr.GroupBox116.Visible = True

        MyFr.GroupBox115.Visible = True

        ' Count is read once when the loop starts, and index 1 is removed each time because later
        ' pages shift down; e.g. 4 pages give 3 removals and leave only page 0.
        For Pos = 1 To MyFr.TabControl2.Controls.Count - 1
            MyFr.TabControl2.Controls.RemoveAt(1)
        Next

        '-----------------------------------------------------------------------------------------------------------------------------------
        Select Case MyComp.IComponente.tipo

            Case LibraryDefine.COMPONENTE_TIPO_DLL.OPACO
                ' COMPONENTE OPACO
                'nascoto finestra
                MyFr.GroupBox171.Visible = False
                MyFr.GroupBox173.Visible = False

                MyFr.TabControl2.Controls.AddRange(New Control() {MyFr.TabPage9})
                ' The hygrometry tab is added only for components located inside.
                If MyComp.Localizzazione = LibraryDefine.COMPONENTE_LOCALIZZAZIONE.INTERNO Then
                    MyFr.TabControl2.Controls.AddRange(New Control() {MyFr.TabPage15})
                End If


                MyFr.Button11.Visible = True
                MyFr.TextBox11.Enabled = True
            Case LibraryDefine.COMPONENTE_TIPO_DLL.TRASPARENTE
                '----------------------- ' COMPONENTE FINESTRA
                MyFr.GroupBox171.Visible = False
                MyFr.GroupBox173.Visible = False
                'nascoto finestra
                MyFr.GroupBox135.Visible = False
                MyFr.TabControl2.Controls.AddRange(New Control() {MyFr.TabPage9})
                ' The window tab follows the solar tab, in the order the two AddRange calls run.
                MyFr.TabControl2.Controls.AddRange(New Control() {MyFr.TabPage11})

                'SELEZIONE PER MOSTRARE O NON LA FINESTRA
                MyFr.Button11.Visible = False
                MyFr.TextBox11.Enabled = False
                '-------------------------------------------


            Case LibraryDefine.COMPONENTE_TIPO_DLL.PONTE

                '--------------------------------------------------------------------------
                ' COMPONENTE PONTE TERMICO
                MyFr.Button11.Visible = True
                ' Bridge: no extra tab pages and 13 groups hidden. The length and bridge
                ' transmittance groups stay visible, and TextBox11.Enabled keeps whatever the
                ' previous type left, since this branch does not touch it.
                MyFr.GroupBox32.Visible = False
                MyFr.GroupBox31.Visible = False
                MyFr.GroupBox30.Visible = False
                MyFr.GroupBox172.Visible = False
                MyFr.GroupBox135.Visible = False
                MyFr.GroupBox46.Visible = False
                MyFr.GroupBox39.Visible = False
                MyFr.GroupBox37.Visible = False
                MyFr.GroupBox75.Visible = False
                MyFr.GroupBox53.Visible = False
                MyFr.GroupBox52.Visible = False
                MyFr.GroupBox116.Visible = False
                MyFr.GroupBox115.Visible = False
        End Select

    End Sub
#Region "configura form1 in funzione del componente"
    ''' <summary>
    ''' Switches between direct shade-fraction input (TextBox113) and the ten geometric inputs
    ''' TextBox103 to TextBox112; exactly one side is enabled at a time.
    ''' </summary>
    Sub AbilitaFrazioneOmbra(ByVal MyFr As FormMain)
        Select Case MyFr.CheckBox1.CheckState
            Case CheckState.Checked
                'metto fraizione di ombra
                MyFr.TextBox113.Enabled = True

                'eltro

                MyFr.TextBox103.Enabled = False
                MyFr.TextBox104.Enabled = False
                MyFr.TextBox105.Enabled = False
                MyFr.TextBox106.Enabled = False
                MyFr.TextBox107.Enabled = False
                MyFr.TextBox108.Enabled = False
                MyFr.TextBox109.Enabled = False
                MyFr.TextBox110.Enabled = False
                MyFr.TextBox111.Enabled = False
                MyFr.TextBox112.Enabled = False

            Case Else

                MyFr.TextBox113.Enabled = False

                MyFr.TextBox103.Enabled = True
                MyFr.TextBox104.Enabled = True
                MyFr.TextBox105.Enabled = True
                MyFr.TextBox106.Enabled = True
                MyFr.TextBox107.Enabled = True
                MyFr.TextBox108.Enabled = True
                MyFr.TextBox109.Enabled = True
                MyFr.TextBox110.Enabled = True
                MyFr.TextBox111.Enabled = True
                MyFr.TextBox112.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Fills TextBox135 from Permeabilita_Imposte at the selected shutters index and highlights a
    ''' zero. It needs a selection: with SelectedIndex at -1 the array read falls outside the table.
    ''' </summary>
    Sub Gestione_Componente_Permeabilita(ByVal MyFr As FormMain)

        MyFr.TextBox135.Text = String.Format(Mes(414), Permeabilita_Imposte(MyFr.ComboBox30.SelectedIndex))

        ' The text is converted back to a number for the comparison with 0; index 0 maps to 0 and
        ' gets the LightYellow background.
        If Not (MyFr.TextBox135.Text = 0) Then
            MyFr.TextBox135.BackColor = Color.White
        Else

            MyFr.TextBox135.BackColor = Color.LightYellow
        End If

    End Sub

    ''' <summary>
    ''' Works like the shutters routine but uses Fattori_Tendaggi and the Mes(412) pattern; entry 0
    ''' here is 1, not 0.
    ''' </summary>
    Sub Gestione_Componente_Tendaggi(ByVal MyFr As FormMain)

        MyFr.TextBox131.Text = String.Format(Mes(412), Fattori_Tendaggi(MyFr.ComboBox41.SelectedIndex))

        If Not (MyFr.TextBox131.Text = 0) Then
            MyFr.TextBox131.BackColor = Color.White
        Else

            MyFr.TextBox131.BackColor = Color.LightYellow
        End If

    End Sub

    ''' <summary>
    ''' Always compares the values held in ComponenteTemporaneo, whatever component the page shows.
    ''' With a limit of 2.0, a global value of 1.8 turns the box green and 2.2 turns it Tomato; two
    ''' zeros count as green because the test is &lt;=.
    ''' </summary>
    Sub Mostra_Verifica(ByVal MyFr As FormMain)
        'VALORE DI DEFAULT(SA SONO DATI DI INPUT NON OTTENUTI DA CALCOLO MA DALL' UTENTE
        'verifica componente se rispetta i limiti di legge
        'NOTA CHE IL LIMITE DI TRASMITTANZA POSSA ESSERE DELETERIO

        If ComponenteTemporaneo.Trasmittanza_Globale <= ComponenteTemporaneo.IComponente.Limite_Trasm_Trasparente Then
            MyFr.TextBox6.BackColor = Color.LightGreen
        Else
            MyFr.TextBox6.BackColor = Color.Tomato

        End If

    End Sub
    ''' <summary>
    ''' When checked, enables the four dimension boxes and stores 1 in ComponenteTemporaneo; when
    ''' unchecked, disables them and stores 0.
    ''' </summary>
    Sub Imposta_grafica_Calcolo_Automatico_Aree_Finestra(ByVal MyFr As FormMain)
        'SE CHECK CALCOLO AUTOMATICO    TESTO CALCOLA AREE FINESTRA è ATTIVO
        'QUESTO è CHECKATO
        Select Case MyFr.CheckBox11.CheckState
            Case CheckState.Checked
                'diretto
                MyFr.TextBox13.Enabled = True
                MyFr.TextBox12.Enabled = True

                MyFr.TextBox141.Enabled = True
                'INIBISCO IL NUMERO DI ANTE
                MyFr.TextBox143.Enabled = True
                ComponenteTemporaneo.FLag_Calcolo_Aree_finestra = 1

            Case CheckState.Unchecked
                'non calcolare automaitcamente
                MyFr.TextBox13.Enabled = False
                MyFr.TextBox12.Enabled = False

                MyFr.TextBox141.Enabled = False
                'INIBISCO IL NUMERO DI ANTE
                MyFr.TextBox143.Enabled = False
                ComponenteTemporaneo.FLag_Calcolo_Aree_finestra = 0

            ' Indeterminate is turned into Unchecked here, without touching the boxes or the flag.
            Case CheckState.Indeterminate
                'non calcolare in automatico dimensioni e telaio
                MyFr.CheckBox11.CheckState = CheckState.Unchecked


        End Select
    End Sub
    'disconnette Componente dall Archivio

    Sub Disconetti_Componente_da_Archivio(ByVal MyFr As FormMain, ByVal finestra As Byte)

        '# ver 157bh
        ComponenteTemporaneo.ConnessoAdArchivio = 0
        ' With an empty type name, Set_Input_Dati_Componente shows the placeholder in TextBox142,
        ' which sends Set_Input_Finestra_Componente into its unlocked branch.
        ComponenteTemporaneo.TipoNomeComponente = ""
        ' The list is replaced by an empty one rather than set to Nothing. The refresh therefore
        ' rebuilds the element combo with only its first entry, and n_el becomes 0. A new list,
        ' not Clear(): the stored component shares this list until the panel is saved, so a
        ' disconnection answered No on leaving keeps the component's layers.
        If Not (ComponenteTemporaneo.VettoreElementi Is Nothing) Then ComponenteTemporaneo.VettoreElementi = New ArrayList


        'sitemati i dati di input e i dati di inout
        If finestra = 0 Then
            ' finestra 0 refreshes the whole page from ComponenteTemporaneo.
            Set_Data_To_Panel3(MyFr, ComponenteTemporaneo, 0)
        Else
            'finestra aperta

            MyFr.TextBox142.Text = Mes(277)
            ' Window path: the placeholders and unlocked boxes that Set_Input_Dati_Componente
            ' would set are set by hand, and they must come before the window refresh reads
            ' TextBox142.
            MyFr.TextBox124.Text = Mes(277)
            MyFr.TextBox134.ReadOnly = False
            MyFr.TextBox27.ReadOnly = False
            ' With ConnessoAdArchivio at 0 and the placeholder in TextBox142, this refresh takes
            ' the unlocked branch and leaves the flag at 0.
            Set_Input_Finestra_Componente(MyFr, ComponenteTemporaneo)

        End If


    End Sub
#End Region

End Module
