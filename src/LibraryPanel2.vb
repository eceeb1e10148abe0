Module LibraryPanel2

#Region "Code v1.2"

	''' <summary>
	''' Limits the name box to this many characters.
	''' </summary>
	Private Const LUNGHEZZA_NOME_DIVISORIO As Integer = 50
	''' <summary>
	''' Limits each numeric box to this many characters, the formatted value included.
	''' </summary>
	Private Const LUNGHEZZA_DATI_NUMERO_DIVISORIO As Integer = 10

	''' <summary>
	''' Tolerance is in m², the unit shown next to the area box.
	''' </summary>
	Private Const DELTA_SUPERFICIE As Double = 0.1

	''' <summary>
	''' Load_In_Name_Panel2
	''' </summary>
	Public Sub Load_In_Name_Panel2(ByVal MyFr As FormMain)
		Load_Input_Dati_Divisorio(MyFr)
		Load_Output_Dati_Divisorio(MyFr)
	End Sub

	Private Sub Load_Input_Dati_Divisorio(ByVal MyFr As FormMain)

		Dim i As Integer = 0

		' **************************************************************************************
		' Settaggio nome pagina 
		' **************************************************************************************

		'Tab: "Divisori"
		MyFr.TabControl4.TabPages(0).Text = Mes(219)

		MyFr.GroupBox10.Text = Mes(176)

		' **************************************************************************************
		' Settaggio dati Generali Divisorio 
		' **************************************************************************************

		'sistemazione numero divisorio
		'CASELLA di testo A un TextBox
		MyFr.GroupBox56.Text = Mes(206) 'numero divisorio
		MyFr.TextBox31.Text = String.Format(Mes(410), 0)

		PosizionaElemento(0, 0, 1, MyFr.GroupBox56, 1)

		MyFr.GroupBox16.Text = Mes(170) 'nome divisorio
		MyFr.TextBox10.Text = ""
		MyFr.TextBox10.MaxLength = LUNGHEZZA_NOME_DIVISORIO
		PosizionaElemento(0, 1, 3, MyFr.GroupBox16, 1)

		'CASELLA A tipo combo box
		MyFr.GroupBox15.Text = Mes(171) 'tipo 
		MyFr.ComboBox1.Items.Clear()
		' Three tipo entries. Their indices 0 to 2 are the values tested in the Select Case blocks
		' below.
		For i = 0 To 2
			MyFr.ComboBox1.Items.Add(Mes(195 + i))
		Next
		MyFr.ComboBox1.SelectedIndex = 0
		PosizionaElemento(1, 0, 1, MyFr.GroupBox15, 1)

		MyFr.GroupBox14.Text = Mes(172) 'localizzazione
		MyFr.ComboBox2.Items.Clear()
		' Three localizz entries. SelectedIndex is not set here, so it stays -1 until a record is
		' loaded.
		For i = 0 To 2
			MyFr.ComboBox2.Items.Add(Mes(200 + i))
		Next
		PosizionaElemento(1, 1, 1, MyFr.GroupBox14, 1)

		MyFr.GroupBox18.Text = Mes(174) 'zona divisorio A
		GTree.LoadCB_Zone(MyFr.ComboBox3)
		PosizionaElemento(1, 2, 1, MyFr.GroupBox18, 1)

		MyFr.GroupBox19.Text = Mes(175) 'zona divisorio B
		PosizionaElemento(1, 3, 1, MyFr.GroupBox19, 1)

		' **************************************************************************************
		' Settaggio dati divisorio dispari
		' **************************************************************************************

		MyFr.GroupBox17.Text = Mes(205) 'larghezza 
		MyFr.TextBox44.Text = String.Format(Mes(412), 0)
		MyFr.TextBox44.MaxLength = LUNGHEZZA_DATI_NUMERO_DIVISORIO
		MyFr.Label16.Text = Mes(136) '"m"
		' Disabled until AbilitaSpessoreMedio enables it for tipo index 1.
		MyFr.GroupBox17.Enabled = False
		PosizionaElemento(2, 3, 1, MyFr.GroupBox17, 1)

		' **************************************************************************************
		' Settaggio dati divisorio parete
		' **************************************************************************************

		MyFr.GroupBox12.Text = Mes(621) 'orientazione parete 
		MyFr.ComboBox28.Items.Clear()
		' Eight orientation entries. Id_orientazione stores the selected index.
		For i = 0 To 7
			MyFr.ComboBox28.Items.Add(Mes(613 + i))
		Next
		MyFr.ComboBox28.SelectedIndex = 0
		PosizionaElemento(3, 0, 1, MyFr.GroupBox12, 1)

		MyFr.GroupBox13.Text = Mes(183) 'numero componenti 
		MyFr.TextBox7.Text = "0"
		PosizionaElemento(3, 1, 1, MyFr.GroupBox13, 1)

		MyFr.GroupBox20.Text = Mes(179) 'altezza divisorio 
		MyFr.TextBox8.Text = String.Format(Mes(412), 0)
		MyFr.TextBox8.MaxLength = LUNGHEZZA_DATI_NUMERO_DIVISORIO
		MyFr.Label11.Text = Mes(136) '"m"
		PosizionaElemento(2, 0, 1, MyFr.GroupBox20, 1)

		MyFr.GroupBox149.Text = Mes(180) 'larghezza divisorio 
		MyFr.TextBox65.Text = String.Format(Mes(412), 0)
		MyFr.TextBox65.MaxLength = LUNGHEZZA_DATI_NUMERO_DIVISORIO
		MyFr.Label114.Text = Mes(136) '"m"
		PosizionaElemento(2, 1, 1, MyFr.GroupBox149, 1)

		MyFr.GroupBox22.Text = Mes(178) 'superficie totale mq (l x H) 
		MyFr.TextBox9.Text = String.Format(Mes(412), 0)
		MyFr.TextBox9.MaxLength = LUNGHEZZA_DATI_NUMERO_DIVISORIO
		MyFr.Label12.Text = Mes(134) '"m^2"
		PosizionaElemento(2, 2, 1, MyFr.GroupBox22, 1)

		PosizionaBottone_POL_P1(8, 5, MyFr.Button3)


	End Sub
	Private Sub Load_Output_Dati_Divisorio(ByVal MyFr As FormMain)

		' *************************************************
		' Settaggio Risultati / Calcoli / File
		' *************************************************

		MyFr.GroupBox8.Text = Mes(177) 'risultati
		MyFr.GroupBox9.Text = Mes(181) 'trasmittanza
		MyFr.TextBox33.Text = String.Format(Mes(412), 0)
		MyFr.TextBox33.ReadOnly = True
		MyFr.Label6.Text = Mes(129) '"[W/m^2 K]"
		PosizionaElemento(5, 0, 1, MyFr.GroupBox9, 1)

		MyFr.GroupBox23.Text = Mes(182) 'resistenza
		MyFr.TextBox43.Text = String.Format(Mes(412), 0)
		MyFr.Label14.Text = Mes(128) '"[m^2 K]/W"
		LibrayRisultatiDivisorio.Compila_Grilgia_Risultati_Divisorio_INIT(MyFr.DataGridView3, MyFr.DataGridView4, Nothing, Nothing)
		PosizionaElemento(5, 1, 1, MyFr.GroupBox23, 1)

	End Sub

#End Region

	''' <summary>
	''' ByRef lets changes reach the caller's variable even if EDivisorio is a value type.
	''' </summary>
	Public Sub Get_data_from_Panel2(ByVal MyFr As FormMain, ByRef myDivi As EDivisorio)
		Get_Input_Dati_Divisorio(MyFr, myDivi)
		Get_Output_Dati_Divisorio(MyFr, myDivi)
	End Sub
	''' <summary>
	''' Set_Data_To_Panel2
	''' </summary>
	''' <remarks>Porto i dati da oggetto esterno (Es: nel passaggio da gestione a visualizzazione) 
	''' a form di visual basic</remarks>
	Public Sub Set_Data_To_Panel2(ByVal MyFr As FormMain, ByVal myDivi As EDivisorio)
		Set_Input_Dati_Divisorio(MyFr, myDivi)
		Set_Output_Dati_Divisorio(MyFr, myDivi)
	End Sub
	Private Sub Get_Input_Dati_Divisorio(ByVal MyFr As FormMain, ByRef myDivi As EDivisorio)

		'************************************************
		'Settaggio dati Generali Divisorio
		'************************************************

		'sistemazione numero divisorio
		'CASELLA A: TEXTBOX

		If MyFr.TextBox31.Text = "" Then
			MyFr.TextBox31.Text = String.Format(Mes(410), 0)
		End If
		' An empty number is first written back to the box as a formatted zero, so the form and
		' the record agree.
		myDivi.NumeroDivisorio = Trim(MyFr.TextBox31.Text)
		myDivi.NomeDivisorio = MyFr.TextBox10.Text

		'CASELLA A COMBO BOX
		myDivi.IDivisorio.tipo = MyFr.ComboBox1.SelectedIndex
		myDivi.IDivisorio.localizz = MyFr.ComboBox2.SelectedIndex
		myDivi.CoordinateDivisorioA.Indice_ZONA_Albero = MyFr.ComboBox3.SelectedIndex
		'
		Select Case myDivi.IDivisorio.localizz
			' Only localizz 2 takes zone B from ComboBox4. Values 0 and 1 store -5. Any other
			' value, including -1 for no selection, leaves zone B unchanged.
			Case 2
				myDivi.CoordinateDivisorioB.Indice_ZONA_Albero = MyFr.ComboBox4.SelectedIndex
			Case 0
				myDivi.CoordinateDivisorioB.Indice_ZONA_Albero = -5
			Case 1
				myDivi.CoordinateDivisorioB.Indice_ZONA_Albero = -5
		End Select

		'spessore medio pareti perimetrali
		If MyFr.TextBox44.Text = "" Then
			MyFr.TextBox44.Text = String.Format(Mes(412), 0)
		End If
		myDivi.IDivisorio.Spess_Med_Pareti_Perim = String.Format(Mes(412), CDbl(MyFr.TextBox44.Text))

		'************************************************
		' Settaggio dati divisorio Parete
		'************************************************

		If MyFr.TextBox8.Text = "" Then
			MyFr.TextBox8.Text = String.Format(Mes(412), 0)
		End If
		myDivi.Altezza = String.Format(Mes(412), CDbl(MyFr.TextBox8.Text))

		If MyFr.TextBox65.Text = "" Then
			MyFr.TextBox65.Text = String.Format(Mes(412), 0)
		End If
		myDivi.Larghezza = String.Format(Mes(412), CDbl(MyFr.TextBox65.Text))

		'superficie totale mq (l x H)
		If MyFr.TextBox9.Text = "" Then
			MyFr.TextBox9.Text = String.Format(Mes(412), 0)
		End If
		myDivi.IDivisorio.sup_totale = String.Format(Mes(412), CDbl(MyFr.TextBox9.Text))

		'inserire numero componenti 
		If MyFr.TextBox7.Text = "" Then
			MyFr.TextBox7.Text = String.Format(Mes(410), 0)
		End If

		'orientazione parete
		myDivi.IDivisorio.Id_orientazione = MyFr.ComboBox28.SelectedIndex

	End Sub
	Private Sub Set_Input_Dati_Divisorio(ByVal MyFr As FormMain, myDivi As EDivisorio)
		' *************************************************************************************
		' Settaggio dati Generali Parete
		' *************************************************************************************

		Dim GF_ZONA_Colore As System.Drawing.Color

		' sistemazione numero divisorio
		' CASELLA A un TextBox
		MyFr.TextBox31.Text = Trim(myDivi.NumeroDivisorio)
		MyFr.TextBox10.Text = myDivi.NomeDivisorio

		If myDivi.IDivisorio.tipo > 2 Then
			' ComboBox1 holds only indices 0 to 2, so a stored tipo above 2 is divided by 10
			' before selection, e.g. 10 becomes 1 and 20 becomes 2.
			myDivi.IDivisorio.tipo = CInt(myDivi.IDivisorio.tipo / 10)
		End If
		MyFr.ComboBox1.SelectedIndex = myDivi.IDivisorio.tipo
		MyFr.ComboBox2.SelectedIndex = myDivi.IDivisorio.localizz

		' Cleared first so that reloading the zones starts from an empty list.
		MyFr.ComboBox3.Items.Clear()
		GTree.LoadCB_Zone(MyFr.ComboBox3)
		' The stored zone index must be within the list just loaded.
		MyFr.ComboBox3.SelectedIndex = myDivi.CoordinateDivisorioA.Indice_ZONA_Albero
		' ComboBox4's list depends on the selected localizz and zone A, so it is filled only after
		' ComboBox2 and ComboBox3 are set. Zone B is selected after the list exists.
		GTree.LoadCB_ZoneMenoME(MyFr.ComboBox4, MyFr.ComboBox2.SelectedIndex, MyFr.ComboBox3.SelectedIndex)
		GTree.SetZonaCBZB(MyFr.ComboBox4, myDivi.CoordinateDivisorioB.Indice_ZONA_Albero, MyFr.ComboBox2.SelectedIndex)

		'************************************************
		'Settaggio dati divisorio Parete
		'************************************************

		MyFr.TextBox44.Text = String.Format(Mes(412), myDivi.IDivisorio.Spess_Med_Pareti_Perim)
		MyFr.TextBox8.Text = String.Format(Mes(412), myDivi.Altezza)
		MyFr.TextBox65.Text = String.Format(Mes(412), myDivi.Larghezza)
		MyFr.TextBox9.Text = String.Format(Mes(412), myDivi.IDivisorio.sup_totale)

		'inserire numero componenti 
		If myDivi.VettoreComponenti Is Nothing Then
			myDivi.IDivisorio.n_comp = 0
			MyFr.TextBox9.ReadOnly = False
		ElseIf myDivi.VettoreComponenti.Count <> 0 Then
			myDivi.IDivisorio.n_comp = myDivi.VettoreComponenti.Count
			MyFr.TextBox9.ReadOnly = True
		Else
			myDivi.IDivisorio.n_comp = 0
			MyFr.TextBox9.ReadOnly = False
		End If

		' n_comp is shown only from the record. The box ends read-only, and TextBox7 is never read
		' back into n_comp.
		MyFr.TextBox7.ReadOnly = False
		MyFr.TextBox7.Text = Trim(myDivi.IDivisorio.n_comp)
		MyFr.TextBox7.ReadOnly = True
		MyFr.ComboBox28.SelectedIndex = myDivi.IDivisorio.Id_orientazione

		' Cambio colore della casella se il dato inserito è incongruente
		GF_ZONA_Colore = MyFr.TextBox8.BackColor

		' Must run after n_comp is refreshed above, because the check returns 1 whenever n_comp is
		' 0.
		If Dati_Congrui_Altezza_Larghezza(myDivi) = 0 Then
			MyFr.TextBox8.BackColor = System.Drawing.Color.Tomato
			MyFr.TextBox65.BackColor = System.Drawing.Color.Tomato
		Else
			MyFr.TextBox8.BackColor = System.Drawing.Color.LightGreen
			MyFr.TextBox65.BackColor = System.Drawing.Color.LightGreen
		End If

	End Sub

	Private Sub Get_Output_Dati_Divisorio(ByVal MyFr As FormMain, ByRef myDivi As EDivisorio)

		'superficie totale mq (l x H)
		If MyFr.TextBox9.Text = "" Then
			MyFr.TextBox9.Text = String.Format(Mes(412), 0)
		End If
		myDivi.IDivisorio.sup_totale = String.Format(Mes(412), CDbl(MyFr.TextBox9.Text))

		'trasmittanza
		If MyFr.TextBox33.Text = "" Then
			MyFr.TextBox33.Text = String.Format(Mes(412), 0)
		End If
		myDivi.IDivisorio.trasmittanza = String.Format(Mes(412), CDbl(MyFr.TextBox33.Text))

		'resistenza
		If MyFr.TextBox43.Text = "" Then
			MyFr.TextBox43.Text = String.Format(Mes(412), 0)
		End If
		myDivi.IDivisorio.resistenza = String.Format(Mes(412), CDbl(MyFr.TextBox43.Text))

	End Sub

	''' <summary>
	''' Set_Output_Dati_Divisorio
	''' </summary>
	''' <remarks>Porto i dati da oggetto esterno (Es: nel passaggio da gestione a visualizzazione) 
	''' a form di visual basic</remarks>
	Public Sub Set_Output_Dati_Divisorio(ByVal MyFr As FormMain, ByVal myDivi As EDivisorio)

		MyFr.TextBox9.Text = String.Format(Mes(412), myDivi.IDivisorio.sup_totale)
		MyFr.TextBox33.Text = String.Format(Mes(412), myDivi.IDivisorio.trasmittanza)
		MyFr.TextBox43.Text = String.Format(Mes(412), myDivi.IDivisorio.resistenza)

		' Transmittance and resistance can be typed only when there are no components.
		If myDivi.IDivisorio.n_comp = 0 Then
			MyFr.TextBox33.ReadOnly = False
			MyFr.TextBox43.ReadOnly = False
		Else
			MyFr.TextBox33.ReadOnly = True
			MyFr.TextBox43.ReadOnly = True
		End If

		' Cambio colore della casella se il dato inserito è incongruente
		If Dati_Congrui_Altezza_Larghezza(myDivi) = 0 Then
			MyFr.TextBox8.BackColor = System.Drawing.Color.Tomato
			MyFr.TextBox65.BackColor = System.Drawing.Color.Tomato
		Else
			MyFr.TextBox8.BackColor = System.Drawing.Color.LightGreen
			MyFr.TextBox65.BackColor = System.Drawing.Color.LightGreen
		End If

		LibrayRisultatiDivisorio.Set_Dati_GrigliaRisultati_Divisorio(MyFr.DataGridView3, MyFr.DataGridView4, myDivi)

	End Sub

	''' <summary>
	''' BloccaDivisorio
	''' </summary>
	''' <remarks>Abilita / Disabilita alcuni settaggi in base ad alcuni parametri.</remarks>
	Public Sub BloccaDivisorio(ByVal MyFr As FormMain, ByVal myDivi As EDivisorio)
		' NONTIPO changes neither group's enabled state.
		Select Case myDivi.TipoDivisorio
			Case TIPO_DIVI_AB.COLONE
				MyFr.GroupBox10.Enabled = False
				MyFr.GroupBox8.Enabled = False
			Case TIPO_DIVI_AB.NATIVO
				MyFr.GroupBox10.Enabled = True
				MyFr.GroupBox8.Enabled = True
			Case TIPO_DIVI_AB.NONTIPO
		End Select
	End Sub

	''' <summary>
	''' AbilitaSpessoreMedio
	''' </summary>
	''' <remarks>Abilita gli input per la gestione del spessore 
	''' medio quando la situazione stabilita da l'utente è dispari</remarks>
	Public Sub AbilitaSpessoreMedio(ByVal MyFr As FormMain)
		' The width group is enabled only for tipo index 1. It starts disabled at load, which
		' matches the initial tipo selection of 0.
		If MyFr.ComboBox1.SelectedIndex = 1 Then
			MyFr.GroupBox17.Enabled = True
		Else
			MyFr.GroupBox17.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Imposta_Orintazione_Parete
	''' </summary>
	''' <remarks>Se il tipo di divisorio inserito è pari --> Non viene gestita l'orientazione 
	''' </remarks>
	Public Sub Imposta_Orintazione_Parete(ByVal MyFr As FormMain)
		' Orientation is enabled only for tipo 0 with localizz 0. The other handled cases disable
		' it and blank its text. When ComboBox2 has no selection (-1), the enabled state is left
		' as it was.
		Select Case MyFr.ComboBox1.SelectedIndex
			Case 1
				MyFr.ComboBox28.Enabled = False
				MyFr.ComboBox28.Text = ""
			Case 2
				MyFr.ComboBox28.Enabled = False
				MyFr.ComboBox28.Text = ""
			Case 0
				Select Case MyFr.ComboBox2.SelectedIndex
					Case 0
						MyFr.ComboBox28.Enabled = True
					Case 2
						MyFr.ComboBox28.Enabled = False
						MyFr.ComboBox28.Text = ""
					Case 1
						MyFr.ComboBox28.Enabled = False
						MyFr.ComboBox28.Text = ""
				End Select
		End Select
	End Sub

	''' <summary>
	''' Dati_Congrui_Altezza_Larghezza
	''' </summary>
	''' <returns>1 se la superficie è coerente con altezza x larghezza, altrimenti 0</returns>
	''' <remarks>Check for BUG IN_INPUT</remarks>
	Public Function Dati_Congrui_Altezza_Larghezza(ByVal myDivi As EDivisorio) As Byte

		Dim a As Double = 0
		Dim b As Double = 0
		Dim s As Double = 0
		Dim Min As Double = 0
		Dim Max As Double = 0

		Dati_Congrui_Altezza_Larghezza = 0

		' With no components the area is derived from height and width, so the pair always counts
		' as consistent and never shows red.
		If myDivi.IDivisorio.n_comp = 0 Then
			Dati_Congrui_Altezza_Larghezza = 1
			Exit Function
		End If

		a = myDivi.Altezza
		b = myDivi.Larghezza
		s = myDivi.IDivisorio.sup_totale

		Min = (a * b)

		Max = (Min + DELTA_SUPERFICIE)
		Min = (Min - DELTA_SUPERFICIE)

		' Bounds are exclusive and the tolerance is DELTA_SUPERFICIE either side of a*b. Example:
		' height 2.5 and width 4 give 10, so only an area strictly between 9.9 and 10.1 passes;
		' exactly 10.1 fails.
		If (s > Min) And (s < Max) Then
			Dati_Congrui_Altezza_Larghezza = 1
		End If

	End Function

	''' <summary>
	''' Calcolo_superfici_divisorio
	''' </summary>
	''' <remarks>Calcola la superficie di un divisorio quando alcuni parametri sono coerenti tra loro</remarks>
	Public Sub Calcolo_superfici_divisorio(ByVal MyFr As FormMain, ByVal myDivi As EDivisorio)

		' Se non ci sono componenti devo calcolare la superficie altrimenti la devo inserire a mano
		If DivisorioTemporaneo.IDivisorio.n_comp = 0 Then
			' The area is recomputed from height and width only while DivisorioTemporaneo has no
			' components. Otherwise the area typed in TextBox9 is kept.
			CalcoloSuperficie(MyFr.TextBox8.Text, MyFr.TextBox65.Text, MyFr.TextBox9.Text, 1)
		End If

		If MyFr.TextBox8.Text = "" Then
			MyFr.TextBox8.Text = String.Format(Mes(412), 0)
		End If
		myDivi.Altezza = String.Format(Mes(412), CDbl(MyFr.TextBox8.Text))

		If MyFr.TextBox65.Text = "" Then
			MyFr.TextBox65.Text = String.Format(Mes(412), 0)
		End If
		myDivi.Larghezza = String.Format(Mes(412), CDbl(MyFr.TextBox65.Text))

		' The check reads the record, not the text boxes, so Altezza and Larghezza are stored
		' first. sup_totale is not re-read here, so the comparison uses the area already in the
		' record.
		If Dati_Congrui_Altezza_Larghezza(myDivi) = 0 Then
			MyFr.TextBox8.BackColor = System.Drawing.Color.Tomato
			MyFr.TextBox65.BackColor = System.Drawing.Color.Tomato
		Else
			MyFr.TextBox8.BackColor = System.Drawing.Color.LightGreen
			MyFr.TextBox65.BackColor = System.Drawing.Color.LightGreen
		End If

	End Sub

End Module
