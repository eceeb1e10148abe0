' Binds the native Beesmath.dll routines through P/Invoke and runs them over the project tree held
' in MD_GlobalVar, where zones hold partitions, partitions hold components and components hold
' elements. Each calculation copies the structures it needs out of the tree, or out of a temporary
' object filled from a form panel, into locals and passes them to the library by reference. Most
' routines write the results back only when the library returns 0. Set_Up_Calcolo_ZonaE primes the
' project parameters and the external zone before the others run. Calcolo_Generale then computes
' components, partitions, zones, the whole project and generator efficiency, in that order, and
' stops at the first nonzero code.
Imports System.Runtime.InteropServices

Partial Module LibraryDllConn
#Region "Import delle procedure da BeesMath.dll"

    ''' <summary>
    ''' The number after @ in each entry point is the stdcall byte count of the arguments: one
    ''' 4-byte pointer per ByRef structure here. Adding or removing a parameter therefore also
    ''' requires the matching decorated name. ExactSpelling stops the marshaller from trying other
    ''' spellings of the name.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_energia_solare@4", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function EnergiaSolare(ByRef ParamG As LibraryStrutture.Parametri_Generali) As Integer
    End Function
    ''' <summary>
    ''' Only the zone and the project parameters cross the boundary. The zone is updated in place,
    ''' as Calcolo_Ventilazione_Zone and CalcoloZona_Progetto rely on.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_ventilazionezona@8", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function VentilazioneZona(ByRef ZonaVent As LibraryStrutture.Zona, ByRef ParamG As LibraryStrutture.Parametri_Generali) As Integer
    End Function
    ''' <summary>
    ''' Calcolo_Generale passes the global project parameters here directly, so whatever the library
    ''' writes lands in MD_GlobalVar without a success check.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_rendimentogeneratore@4", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function RendimentoGeneratore(ByRef ParamG As LibraryStrutture.Parametri_Generali) As Integer
    End Function

    <DllImport("Beesmath.dll", EntryPoint:="_trasmissionedivisorio@16", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function TrasmissioneDivisorio(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
    ByRef ZonaM As LibraryStrutture.Zona, ByRef DiviM As LibraryStrutture.Divisorio, _
    ByRef CompM As LibraryStrutture.Componente) As Integer
    End Function

    <DllImport("Beesmath.dll", EntryPoint:="_trasmissionecomponente@24", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function TrasmissioneComponente(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
    ByRef ZonaM As LibraryStrutture.Zona, ByRef DiviM As LibraryStrutture.Divisorio, _
    ByRef CompM As LibraryStrutture.Componente, ByRef ElemM As LibraryStrutture.Elemento, _
    ByRef Igro As LibraryStrutture.Componente_Igrometria) As Integer
    End Function

    ''' <summary>
    ''' Called by Trasm_ZONA after VentilazioneZona has updated the same zone.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_fabbisognozona@12", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function FabbisognoZona(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
    ByRef ZonaM As LibraryStrutture.Zona, ByRef DiviM As LibraryStrutture.Divisorio) As Integer
    End Function

    ''' <summary>
    ''' Receives the first of all zone structures, collected by CalcoloProgetto with n_zone set
    ''' beforehand.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_fabbisognoedificio@8", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function FabbisognoEdificio(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
    ByRef ZonaM As LibraryStrutture.Zona) As Integer
    End Function

    ''' <summary>
    ''' Dammi_DatiClimatici below binds the same native entry point under a second name.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_dati_climatici@4", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function DatiClimaticiAPI(ByRef ParamG As LibraryStrutture.Parametri_Generali) As Integer
    End Function

    ''' <summary>
    ''' Five Integers are passed by reference, so the library can write into each of them.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_lunghezza_struct@20", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function LunghezzaStrutture(ByRef LDatG As Integer, ByRef LZona As Integer, ByRef LDivi As Integer, _
    ByRef LComp As Integer, ByRef Lelem As Integer) As Integer
    End Function

    ''' <summary>
    ''' Takes one structure of each level of the tree, each passed by reference.
    ''' </summary>
    <DllImport("Beesmath.dll", EntryPoint:="_test_posizioni@20", ExactSpelling:=True, _
     SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function TestPosizione(ByRef StrParamG As LibraryStrutture.Parametri_Generali, _
      ByRef StrZona As LibraryStrutture.Zona, ByRef StrDivi As LibraryStrutture.Divisorio, _
      ByRef StrComp As LibraryStrutture.Componente, ByRef StrElem As LibraryStrutture.Elemento) As Integer
    End Function
    <DllImport("Beesmath.dll", EntryPoint:="_dati_climatici@4", ExactSpelling:=True, _
    SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function Dammi_DatiClimatici(ByRef StrParamG As LibraryStrutture.Parametri_Generali) As Integer
    End Function

    <DllImport("Beesmath.dll", EntryPoint:="_setup_calcolo@12", ExactSpelling:=True, _
       SetLastError:=True, CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)> _
    Public Function SetUpCalcolo(ByVal IdTipoCalc As Integer, ByRef StrParamG As LibraryStrutture.Parametri_Generali, ByRef StrZona As LibraryStrutture.Zona) As Integer
    End Function

#End Region

#Region "Probabili Procedure di test o momentaneamente non usate"

    ''' <summary>
    ''' The library's return value is passed back, so a nonzero code fails the caller's "= 0"
    ''' check after this wrapper. Results reach the caller only through the ByRef structures.
    ''' </summary>
    Private Function Trasm_Comp(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
                                              ByRef VettZ As LibraryStrutture.Zona, ByRef DiviD As LibraryStrutture.Divisorio, _
                                              ByRef OggC As LibraryStrutture.Componente, ByRef VettE As LibraryStrutture.Elemento, _
                                              ByRef IgroM As LibraryStrutture.Componente_Igrometria) As Integer
        Return TrasmissioneComponente(ParamG, VettZ, DiviD, OggC, VettE, IgroM)
    End Function

    ''' <summary>
    ''' Like Trasm_Comp, this returns the library's code.
    ''' </summary>
    Private Function Trasm_DIVI(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
                                              ByRef VettZ As LibraryStrutture.Zona, ByRef OggD As LibraryStrutture.Divisorio, _
                                              ByRef VettC As LibraryStrutture.Componente) As Integer
        Return TrasmissioneDivisorio(ParamG, VettZ, OggD, VettC)
    End Function

    ''' <summary>
    ''' Returns the library's code; the zone demand results come back only through OggZ, VettD and ParamG.
    ''' </summary>
    Private Function Trasm_ZONA(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
                                              ByRef OggZ As LibraryStrutture.Zona, ByRef VettD As LibraryStrutture.Divisorio) As Integer
        Return FabbisognoZona(ParamG, OggZ, VettD)
    End Function


    ''' <summary>
    ''' Returns the library's code; the building results come back only through ParamG and VettZ.
    ''' </summary>
    Private Function Trasm_PROG(ByRef ParamG As LibraryStrutture.Parametri_Generali, _
                                              ByRef VettZ As LibraryStrutture.Zona) As Integer
        Return FabbisognoEdificio(ParamG, VettZ)
    End Function

    ''' <summary>
    ''' The structure is passed by reference, so fields set by the library reach the caller's
    ''' ParamG. The library's code is kept in Calcolo, and the function's result is set to 0.
    ''' </summary>
    Public Function Dati_Climatici(ByRef ParamG As LibraryStrutture.Parametri_Generali) As Integer
        Dim Calcolo As Integer = DatiClimaticiAPI(ParamG)
        Dati_Climatici = 0
    End Function

#End Region
#Region "Calcoli"


    ''' <summary>
    ''' Recomputes the glass of ComponenteTemporaneo in its stored partition and displays the
    ''' overall glazing transmittance. Unlike Calcolo_Finestra_1112, it does not read panel 3 or run
    ''' the zone setup first.
    ''' </summary>
    Public Function CalcoloCOMP_Vetro() As Integer
        Dim VettZ(1) As LibraryStrutture.Zona
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim Igro As New LibraryStrutture.Componente_Igrometria(1)
        Dim VettE(0) As LibraryStrutture.Elemento
        Dim OggCE As LibraryStrutture.EComponente
        Dim IndZ As Integer
        Dim Resi As Double
        Dim OggZE As LibraryStrutture.EZona
        Dim OggD As LibraryStrutture.Divisorio
        Dim OggC As LibraryStrutture.Componente
        Dim VettEE As LibraryStrutture.EElemento
        Dim ParamG As LibraryStrutture.Parametri_Generali

        ' The zone and partition are chosen by the temporary component's tree coordinates. An
        ' index outside the ArrayList raises ArgumentOutOfRangeException rather than returning a
        ' code.
        OggZE = MD_GlobalVar.VettoreZone.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_ZONA_Albero)
        If OggZE.VettoreDivisori Is Nothing Then Return (0)
        OggDE = OggZE.VettoreDivisori.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_DIVISORIO_Albero)
        OggD = OggDE.IDivisorio

        VettZ(0) = OggZE.IZona
        ' For a partition between two inner zones, the second zone is the one addressed by its B
        ' coordinates. In every other case the second zone is the global external zone.
        If OggDE.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO Then
            OggZE = MD_GlobalVar.VettoreZone.Item(OggDE.CoordinateDivisorioB.Indice_ZONA_Albero)
        Else
            OggZE = MD_GlobalVar.ZOnaEsterna 'Se localizz = 0 o 1 la zona "esterna" è quella interessata. Vediamone il perché: paretine soprelevate e divisorio verso scala, che magari a scala riscaldata non lo è, viene comunque contato come un esterno normale
        End If
        VettZ(1) = OggZE.IZona
        ' A partition with no components ends the calculation with 0, which callers treat as
        ' success although nothing was computed.
        If OggDE.VettoreComponenti Is Nothing Then Return (0)
        OggCE = MD_GlobalVar.ComponenteTemporaneo
        If Not OggCE.VettoreElementi Is Nothing Then
            For IndZ = 0 To OggCE.VettoreElementi.Count - 1
                VettEE = OggCE.VettoreElementi.Item(IndZ)
                ' The array grows one slot per element. With no elements, VettE keeps its single
                ' default entry, and that entry is what is passed.
                ReDim Preserve VettE(IndZ)
                VettE(IndZ) = VettEE.IElemento
            Next
        End If

        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        OggC = OggCE.IComponente
        Igro = OggCE.Igrometria
        ' The type is switched to glass only for the library call and set to NullaOSconosciuto
        ' afterwards. The stored component therefore never keeps the glass type.
        OggC.tipo = LibraryComponenteTemporaneo.TipoComponenti.Vetro_Componente_Opaco
        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)
        OggC.tipo = LibraryComponenteTemporaneo.TipoComponenti.NullaOSconosciuto
        If IndZ = 0 Then
            OggCE.IComponente = OggC
            OggCE.Igrometria = Igro
        End If
        ' This reads the stored component, which holds the new results only if the call succeeded.
        ' Example: Ug 2.0 gives 0.5, plus surface resistances 0.13 and 0.04 gives Resi 0.67, and
        ' the overall value is 1/0.67 ≈ 1.49. A zero Ug contributes 0 rather than dividing by
        ' zero.
        If OggCE.IComponente.Trasmittanza_Vetro <> 0 Then
            Resi = 1 / OggCE.IComponente.Trasmittanza_Vetro
        Else
            Resi = 0
        End If
        Resi = Resi + OggCE.IComponente.ResistenzaSuperficialeA + OggCE.IComponente.ResistenzaSuperficialeB
        ' If the total resistance is zero, the overall transmittance is set to 0 instead of
        ' dividing.
        If Resi <> 0 Then
            OggCE.Trasmittanza_Globale = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), 1 / Resi)
        Else
            OggCE.Trasmittanza_Globale = 0
        End If
        ' The whole modified copy is written back to the global, so the displayed panel shows the
        ' new overall value.
        MD_GlobalVar.ComponenteTemporaneo = OggCE
        Set_Data_To_Panel3(FormMain, MD_GlobalVar.ComponenteTemporaneo, 2) ' visualizza encomplessi finestre 1112
        Return (IndZ)
    End Function
    ''' <summary>
    ''' Computes a window from panel 3 in three library passes on the same component: glass, then
    ''' the shutter box, then the generic type. The output of each pass carries into the next
    ''' through OggC and Igro.
    ''' </summary>
    Public Function Calcolo_Finestra_1112() As Integer

        Dim VettZ(1) As LibraryStrutture.Zona
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim Igro As New LibraryStrutture.Componente_Igrometria(1)
        Dim VettE(0) As LibraryStrutture.Elemento
        Dim OggC As LibraryStrutture.Componente
        Dim Resi As Double
        Dim ParamG As LibraryStrutture.Parametri_Generali
        Dim VettEE As LibraryStrutture.EElemento
        Dim IndZ As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim OggD As LibraryStrutture.Divisorio
        Dim IndE As Integer

        ' The setup code stored here is not the final result: the function returns the code of the
        ' last library pass.
        Calcolo_Finestra_1112 = Set_Up_Calcolo_ZonaE() ' setta ZonaE con parametri generali in prog corrente.


        ' Panel values must be copied into ComponenteTemporaneo before its coordinates are used to
        ' locate the zone and partition.
        Get_data_from_Panel3(FormMain, MD_GlobalVar.ComponenteTemporaneo)
        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        OggZE = MD_GlobalVar.VettoreZone.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_ZONA_Albero)
        If OggZE.VettoreDivisori Is Nothing Then Return (0)
        OggDE = OggZE.VettoreDivisori.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_DIVISORIO_Albero)
        VettZ(0) = OggZE.IZona
        If OggDE.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO Then
            OggZE = MD_GlobalVar.VettoreZone.Item(OggDE.CoordinateDivisorioB.Indice_ZONA_Albero)
        Else
            OggZE = MD_GlobalVar.ZOnaEsterna
        End If
        VettZ(1) = OggZE.IZona
        OggD = OggDE.IDivisorio
        If Not MD_GlobalVar.ComponenteTemporaneo.VettoreElementi Is Nothing Then
            For IndZ = 0 To MD_GlobalVar.ComponenteTemporaneo.VettoreElementi.Count - 1
                VettEE = MD_GlobalVar.ComponenteTemporaneo.VettoreElementi.Item(IndZ)
                ReDim Preserve VettE(IndZ)
                VettE(IndZ) = VettEE.IElemento
            Next
        End If
        OggC = MD_GlobalVar.ComponenteTemporaneo.IComponente
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        Igro = MD_GlobalVar.ComponenteTemporaneo.Igrometria
        OggC.tipo = LibraryComponenteTemporaneo.TipoComponenti.Vetro_Componente_Opaco
        ' First pass with the glass type. Its return code is overwritten by the later passes, but
        ' its Trasmittanza_Vetro is used just below.
        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)
        If OggC.Trasmittanza_Vetro <> 0 Then
            Resi = 1 / OggC.Trasmittanza_Vetro
        Else
            Resi = 0
        End If

        ' The total resistance uses the glass value from the first pass. Example: Ug 1.0 with 0.13
        ' and 0.04 gives 1.17, so the overall value is ≈ 0.85.
        Resi = Resi + OggC.ResistenzaSuperficialeA + OggC.ResistenzaSuperficialeB
        ' Second pass as shutter box. The overall transmittance is formatted after this call but
        ' from the resistance computed before it.
        OggC.tipo = LibraryComponenteTemporaneo.TipoComponenti.Cassonetto_Avvolgibile_Serramento_Opaco
        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)
        If Resi <> 0 Then
            MD_GlobalVar.ComponenteTemporaneo.Trasmittanza_Globale = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), 1 / Resi)
        Else
            MD_GlobalVar.ComponenteTemporaneo.Trasmittanza_Globale = 0
        End If
        OggC.tipo = LibraryComponenteTemporaneo.TipoComponenti.NullaOSconosciuto
        ' Final pass with the generic type. Only this code decides whether the component, its
        ' moisture data and ParamG are stored.
        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)
        If IndZ = 0 Then
            MD_GlobalVar.ComponenteTemporaneo.IComponente = OggC
            MD_GlobalVar.ComponenteTemporaneo.Igrometria = Igro
            Set_Output_Dati_Componente(FormMain, MD_GlobalVar.ComponenteTemporaneo)
            ' Ug (TextBox6) and its limit (TextBox146) are not among the outputs above; they are
            ' shown here, Ug coloured by the limit.
            FormMain.TextBox6.Text = String.Format(Mes(412), MD_GlobalVar.ComponenteTemporaneo.Trasmittanza_Globale)
            FormMain.TextBox146.Text = String.Format(Mes(412), MD_GlobalVar.ComponenteTemporaneo.IComponente.Limite_Trasm_Trasparente)
            Mostra_Verifica(FormMain)
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
            ' The component is flagged as modified only on success, after the panel and the
            ' project parameters have been updated.
            GSave.Componente_Modificato()
        End If
        Return (IndZ)

    End Function
    ''' <summary>
    ''' Recomputes ventilation for ZonaTemporanea from panel 1. Only the zone and ParamG go to the
    ''' library.
    ''' </summary>
    Public Function Calcolo_Ventilazione_Zone() As Integer
        Dim VettZ(1) As LibraryStrutture.Zona
        Dim VettE(0) As LibraryStrutture.Elemento
        Dim IndZ As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim ParamG As LibraryStrutture.Parametri_Generali

        ' Setup must run first so ParamG and the external zone reflect the current project. Its
        ' code is overwritten by the library call below.
        IndZ = Set_Up_Calcolo_ZonaE()
        Get_Data_from_Panel1(FormMain, MD_GlobalVar.ZonaTemporanea)
        ' The check is on the stored zone list, although the zone computed is the temporary one.
        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        OggZE = MD_GlobalVar.ZonaTemporanea
        VettZ(0) = OggZE.IZona
        OggZE = MD_GlobalVar.ZOnaEsterna
        VettZ(1) = OggZE.IZona
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        ' The zone in VettZ(0) is updated in place and written back to ZonaTemporanea only on
        ' success.
        IndZ = VentilazioneZona(VettZ(0), ParamG)
        If IndZ = 0 Then
            MD_GlobalVar.ZonaTemporanea.IZona = VettZ(0)
            Set_Data_To_Panel1(FormMain, MD_GlobalVar.ZonaTemporanea)
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
        End If
        Return (IndZ)
    End Function

    ''' <summary>
    ''' Runs the library's solar routine on a copy of the project parameters after the setup, and
    ''' stores the copy back only if the code is 0.
    ''' </summary>
    Public Function Calcolo_Solare_AcquaSanitaria() As Integer
        Dim ParamG As LibraryStrutture.Parametri_Generali
        Dim Indice As Integer
        Indice = Set_Up_Calcolo_ZonaE()
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        Indice = EnergiaSolare(ParamG)
        If Indice = 0 Then
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
        End If
        Return (Indice)
    End Function


    ''' <summary>
    ''' Recomputes one stored component addressed by Cod and writes it back through partition and
    ''' zone into the global tree. Results are shown only when ConVisualizzazione is set.
    ''' </summary>
    Public Function CalcoloCOMP_Progetto(ByVal Cod As LibraryStrutture.StrAlb_Gestore, Optional ByVal ConVisualizzazione As Boolean = False) As Integer
        Dim VettZ(1) As LibraryStrutture.Zona
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim Igro As New LibraryStrutture.Componente_Igrometria(1)
        Dim VettE(0) As LibraryStrutture.Elemento
        Dim OggCE As LibraryStrutture.EComponente
        Dim IndZ As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim OggD As LibraryStrutture.Divisorio
        Dim OggC As LibraryStrutture.Componente
        Dim VettEE As LibraryStrutture.EElemento
        Dim ParamG As LibraryStrutture.Parametri_Generali

        ' Returning 0 with no zones lets Calcolo_Generale continue without error.
        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        OggZE = MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero)
        If OggZE.VettoreDivisori Is Nothing Then Return (0)
        OggDE = OggZE.VettoreDivisori.Item(Cod.Indice_DIVISORIO_Albero)
        OggD = OggDE.IDivisorio
        VettZ(0) = OggZE.IZona
        If OggDE.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO Then
            OggZE = MD_GlobalVar.VettoreZone.Item(OggDE.CoordinateDivisorioB.Indice_ZONA_Albero)
        Else
            OggZE = MD_GlobalVar.ZOnaEsterna 'Se localizz = 0 o 1 la zona "esterna" è quella interessata. Vediamone il perché: paretine soprelevate e divisorio verso scala, che magari a scala riscaldata non lo è, viene comunque contato come un esterno normale
        End If
        VettZ(1) = OggZE.IZona
        If OggDE.VettoreComponenti Is Nothing Then Return (0)
        ' Unlike the temporary routines, the component comes from the tree at Cod's component
        ' index.
        OggCE = OggDE.VettoreComponenti.Item(Cod.Indice_COMPONENTE_Albero)
        If Not OggCE.VettoreElementi Is Nothing Then
            For IndZ = 0 To OggCE.VettoreElementi.Count - 1
                VettEE = OggCE.VettoreElementi.Item(IndZ)
                ReDim Preserve VettE(IndZ)
                VettE(IndZ) = VettEE.IElemento
            Next
        End If
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        OggC = OggCE.IComponente
        ' n_el tells the library how many elements follow the first one passed. It is 0 when the
        ' component has no element list.
        OggC.n_el = 0
        If Not OggCE.VettoreElementi Is Nothing Then OggC.n_el = OggCE.VettoreElementi.Count
        Igro = OggCE.Igrometria

        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)
        If IndZ = 0 Then
            ' Each level is assigned back into its list, so the updated component reaches the
            ' stored tree.
            OggCE.IComponente = OggC
            OggCE.Igrometria = Igro
            OggDE.VettoreComponenti.Item(Cod.Indice_COMPONENTE_Albero) = OggCE
            ' The zone is read again because OggZE was pointed at the neighbouring or external
            ' zone above. Writing that one back would store the partition in the wrong zone.
            OggZE = MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero)
            OggZE.VettoreDivisori.Item(Cod.Indice_DIVISORIO_Albero) = OggDE
            MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero) = OggZE
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
            If ConVisualizzazione Then Set_Output_Dati_Componente(FormMain, OggCE)

        End If
        Return (IndZ)
    End Function

    ''' <summary>
    ''' Recomputes one stored partition addressed by Cod and, on success, writes it back into the
    ''' global tree. It shows the result only when ConVisualizzazione is set.
    ''' </summary>
    Public Function CalcoloDIVI_Progetto(ByVal Cod As LibraryStrutture.StrAlb_Gestore, Optional ByVal ConVisualizzazione As Boolean = False) As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim IndZ As Integer

        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        OggZE = MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero)
        If OggZE.VettoreDivisori Is Nothing Then Return (0)
        OggDE = OggZE.VettoreDivisori.Item(Cod.Indice_DIVISORIO_Albero)
        ' VettoreDivisori is an ArrayList, a reference type, so writing the partition back into it
        ' from this local zone copy updates the list the tree holds.
        IndZ = Calcolo_Divisorio(OggDE, Cod.Indice_ZONA_Albero)
        If IndZ = 0 Then
            OggZE.VettoreDivisori.Item(Cod.Indice_DIVISORIO_Albero) = OggDE
            If ConVisualizzazione Then Set_Output_Dati_Divisorio(FormMain, OggDE)
        End If
        Return (IndZ)
    End Function

    ''' <summary>
    ''' Runs partition OggDE of zone IndZonaA through the library, its components passed as one
    ''' contiguous array counted in n_comp. On success the partition, each component (for its
    ''' PerditaDivisorio shares) and ParamG are written back.
    ''' </summary>
    Private Function Calcolo_Divisorio(ByRef OggDE As LibraryStrutture.EDivisorio, ByVal IndZonaA As Integer) As Integer
        ' Index 0 is the partition's own zone and index 1 is the zone across it, chosen by
        ' localizz as in the component routines.
        Dim VettZ(1) As LibraryStrutture.Zona
        Dim VettC(0) As LibraryStrutture.Componente
        Dim OggCE As LibraryStrutture.EComponente
        Dim OggZE As LibraryStrutture.EZona
        Dim OggD As LibraryStrutture.Divisorio
        Dim ParamG As LibraryStrutture.Parametri_Generali
        Dim IndC As Integer
        Dim Esito As Integer

        OggZE = MD_GlobalVar.VettoreZone.Item(IndZonaA)
        VettZ(0) = OggZE.IZona
        If OggDE.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO Then
            OggZE = MD_GlobalVar.VettoreZone.Item(OggDE.CoordinateDivisorioB.Indice_ZONA_Albero)
        Else
            OggZE = MD_GlobalVar.ZOnaEsterna
        End If
        VettZ(1) = OggZE.IZona
        OggD = OggDE.IDivisorio
        ' n_comp is reset first, so a partition without components reports 0 and the single
        ' default entry of VettC is passed.
        OggD.n_comp = 0
        If Not OggDE.VettoreComponenti Is Nothing Then
            OggD.n_comp = OggDE.VettoreComponenti.Count
            For IndC = 0 To OggDE.VettoreComponenti.Count - 1
                OggCE = OggDE.VettoreComponenti.Item(IndC)
                ReDim Preserve VettC(IndC)
                VettC(IndC) = OggCE.IComponente
            Next
        End If
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        ' The same ParamG copy travels in and, on success, replaces the global project parameters.
        Esito = Trasm_DIVI(ParamG, VettZ(0), OggD, VettC(0))
        If Esito = 0 Then
            OggDE.IDivisorio = OggD
            If Not OggDE.VettoreComponenti Is Nothing Then
                ' Components are copied back by position, which relies on VettC having been built
                ' in the list's order and the list not changing during the call.
                For IndC = 0 To OggDE.VettoreComponenti.Count - 1
                    OggCE = OggDE.VettoreComponenti.Item(IndC)
                    OggCE.IComponente = VettC(IndC)
                    OggDE.VettoreComponenti.Item(IndC) = OggCE
                Next
            End If
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
        End If
        Return (Esito)
    End Function


    ''' <summary>
    ''' Recomputes one stored zone: first its ventilation, then its heat demand over all its
    ''' partitions. On success the zone, its partitions and ParamG are stored.
    ''' </summary>
    Public Function CalcoloZona_Progetto(ByVal Cod As LibraryStrutture.StrAlb_Gestore, Optional ByVal ConVisualizzazione As Boolean = False) As Integer

        Dim VettDi(0) As LibraryStrutture.Divisorio
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim IndZ As Integer
        Dim VettZC(1) As LibraryStrutture.Zona
        Dim OggZE As LibraryStrutture.EZona
        Dim ParamG As LibraryStrutture.Parametri_Generali

        ' The external zone is prepared here with zero partitions, but only VettZC(0) is passed to
        ' the library below.
        OggZE = MD_GlobalVar.ZOnaEsterna
        VettZC(1) = OggZE.IZona
        VettZC(1).n_div = 0 ' Così non arrivo notoriamente a 32000 divisori......

        OggZE = MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero)
        VettZC(0) = OggZE.IZona
        ' n_div tells the library how many partition structures follow the first one passed.
        VettZC(0).n_div = 0
        If Not OggZE.VettoreDivisori Is Nothing Then
            VettZC(0).n_div = OggZE.VettoreDivisori.Count
            For IndZ = 0 To OggZE.VettoreDivisori.Count - 1
                OggDE = OggZE.VettoreDivisori.Item(IndZ)
                ReDim Preserve VettDi(IndZ)
                VettDi(IndZ) = OggDE.IDivisorio
            Next
        End If
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        ' Ventilation runs first, and its nonzero code is returned at once, so demand is never
        ' computed on a failed ventilation.
        IndZ = VentilazioneZona(VettZC(0), ParamG)
        If IndZ <> 0 Then Return (IndZ)
        IndZ = Trasm_ZONA(ParamG, VettZC(0), VettDi(0))
        If IndZ = 0 Then
            OggZE.IZona = VettZC(0)
            ' The n_div used here is the one returned in the zone structure after the call.
            Riporta_Divisori(OggZE.VettoreDivisori, VettDi, VettZC(0).n_div)
            MD_GlobalVar.VettoreZone.Item(Cod.Indice_ZONA_Albero) = OggZE
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
            If ConVisualizzazione Then Set_Output_Dati_Zona(FormMain, OggZE)

        End If
        Return (IndZ)
    End Function

    ''' <summary>
    ''' Writes the first n_div partitions computed with their zone (their PerditaZona shares) back
    ''' into the zone's list.
    ''' </summary>
    Private Sub Riporta_Divisori(ByVal VettoreDivisori As ArrayList, ByVal VettDi() As LibraryStrutture.Divisorio, ByVal n_div As Integer)
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim IndD As Integer

        ' With n_div 0 there are no iterations, so a zone whose partition list is Nothing passes
        ' through without touching it.
        For IndD = 0 To n_div - 1
            OggDE = VettoreDivisori.Item(IndD)
            OggDE.IDivisorio = VettDi(IndD)
            VettoreDivisori.Item(IndD) = OggDE
        Next
    End Sub

    ''' <summary>
    ''' Sends every zone to the library's building routine and returns its code, or -1 when there
    ''' are no zones.
    ''' </summary>
    Public Function CalcoloProgetto(Optional ByVal ConVisualizzazione As Boolean = False) As Integer
        Dim VettZC(0) As LibraryStrutture.Zona
        Dim OggZE As LibraryStrutture.EZona
        Dim IndZ As Integer
        Dim ParamG As LibraryStrutture.Parametri_Generali

        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (-1)
        For IndZ = 0 To MD_GlobalVar.VettoreZone.Count - 1
            OggZE = MD_GlobalVar.VettoreZone.Item(IndZ)
            ' Zones are copied in tree order into one array whose first entry is passed.
            ReDim Preserve VettZC(IndZ)
            VettZC(IndZ) = OggZE.IZona
        Next
        ' The zone count is set on the global before ParamG is copied from it, so the library
        ' receives the correct n_zone.
        MD_GlobalVar.ProgettoTemporaneo.IProgetto.n_zone = MD_GlobalVar.VettoreZone.Count
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        IndZ = Trasm_PROG(ParamG, VettZC(0))
        ' ParamG is stored back whatever the code. The zone structures are not written back into
        ' the tree.
        MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
        Return (IndZ)
    End Function


    ''' <summary>
    ''' Runs the whole project in dependency order, returning the first nonzero code or, at the end,
    ''' the code of the generator efficiency routine.
    ''' </summary>
    Public Function Calcolo_Generale() As Integer
        Dim CodAlb As LibraryStrutture.StrAlb_Gestore
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim IndZ As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim IndD As Integer
        Dim IndC As Integer
        Dim IndComp As Integer

        CodAlb.Indice_PROGETTO_Albero = 0
        CodAlb.Indice_ZONA_Albero = 0
        CodAlb.Indice_DIVISORIO_Albero = 0
        CodAlb.Indice_COMPONENTE_Albero = 0

        ' The verification flag is cleared before any calculation runs.
        MD_GlobalVar.ProgettoTemporaneo.IProgetto.Flag_Verifica = 0
        IndZ = Set_Up_Calcolo_ZonaE()

        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (-1)
        For IndD = 0 To MD_GlobalVar.VettoreZone.Count - 1
            CodAlb.Indice_ZONA_Albero = IndD
            OggZE = MD_GlobalVar.VettoreZone.Item(IndD)
            If Not OggZE.VettoreDivisori Is Nothing Then
                For IndC = 0 To OggZE.VettoreDivisori.Count - 1
                    CodAlb.Indice_DIVISORIO_Albero = IndC
                    OggDE = OggZE.VettoreDivisori.Item(IndC)
                    'Calcolo dei componenti e divisori della zona
                    If Not OggDE.VettoreComponenti Is Nothing Then
                        For IndComp = 0 To OggDE.VettoreComponenti.Count - 1
                            CodAlb.Indice_COMPONENTE_Albero = IndComp
                            ' Every component is recomputed before its partition, so the partition
                            ' works on updated component values.
                            IndZ = CalcoloCOMP_Progetto(CodAlb) 'solo X le finestre, ma ora lo faccio x tutti
                            If IndZ <> 0 Then Return (IndZ)
                        Next
                    End If
                    ' Each partition is computed after all its components and before any zone.
                    IndZ = CalcoloDIVI_Progetto(CodAlb, False)
                    If IndZ <> 0 Then Return (IndZ)
                Next
            End If
        Next
        'Calcolo delle zone
        For IndD = 0 To MD_GlobalVar.VettoreZone.Count - 1
            CodAlb.Indice_ZONA_Albero = IndD
            IndZ = CalcoloZona_Progetto(CodAlb)
            If IndZ <> 0 Then Return (IndZ)
        Next
        Calcolo_Generale = CalcoloProgetto()
        If Calcolo_Generale <> 0 Then Return (Calcolo_Generale)
        ' The global project parameters are passed directly, and this code becomes the function's
        ' return value.
        Calcolo_Generale = RendimentoGeneratore(MD_GlobalVar.ProgettoTemporaneo.IProgetto)
        ' When Dammy_TipoCalcolo_PUE is 0, the effective useful power written to the project is
        ' taken from the value just read back.
        If LibraryPanel4.Dammy_TipoCalcolo_PUE = 0 Then MD_GlobalVar.ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Write = MD_GlobalVar.ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read

    End Function

    ''' <summary>
    ''' Derives the H coefficient from transmittance or resistance and surface. Missing values are
    ''' filled in through the ByRef arguments. It returns 1 when both transmittance and resistance
    ''' are non-positive and 2 when the surface is non-positive. Example: Trasm 0, Resi 2.5 gives
    ''' Trasm 0.4, and Superf 10 gives CoefH 4.
    ''' </summary>
    Public Function CalcCoeffH(ByRef Resi As Single, ByRef Trasm As Single, ByRef Superf As Single, ByRef CoefH As Single) As Integer
        If Trasm <= 0 Then
            If Resi <= 0 Then
                CoefH = 0
                Return (1)
            Else
                Trasm = 1 / Resi
            End If
        Else
            ' A positive transmittance wins over any given resistance, which is recomputed from
            ' it: Trasm 0.5 makes Resi 2.
            Resi = 1 / Trasm
        End If
        If Superf <= 0 Then
            CoefH = 0
            Return (2)
        End If
        CoefH = Trasm * Superf
        Return (0)
    End Function
    ''' <summary>
    ''' The text overload of the same rule. Nothing or empty text counts as 0, and other text goes
    ''' through CDbl, which throws on non-numeric input.
    ''' </summary>
    Public Function CalcCoeffH(ByRef Resist As String, ByRef Trasmi As String, ByRef Superf As String, ByRef CoeffH As String) As Integer
        Dim CHf As Single
        Dim Trsf As Single
        Dim Resf As Single
        Dim Supf As Single

        If Trasmi Is Nothing Then
            Trsf = 0
        ElseIf Trasmi = "" Then
            Trsf = 0
        Else
            Trsf = CDbl(Trasmi)
        End If
        If Resist Is Nothing Then
            Resf = 0
        ElseIf Resist = "" Then
            Resf = 0
        Else
            Resf = CDbl(Resist)
        End If
        If Superf Is Nothing Then
            Supf = 0
        ElseIf Superf = "" Then
            Supf = 0
        Else
            Supf = CDbl(Superf)
        End If

        ' Codes 1 and 2 return before any string is rewritten, so the caller's texts stay as they
        ' were.
        If Trsf <= 0 Then
            If Resf <= 0 Then
                CHf = 0
                Return (1)
            Else
                Trsf = 1 / Resf
            End If
        Else
            Resf = 1 / Trsf
        End If
        If Supf <= 0 Then
            CHf = 0
            Return (2)
        End If
        CHf = Trsf * Supf
        ' On success all four texts are rewritten with the Test format, including the derived
        ' transmittance or resistance.
        Resist = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), Resf)
        Trasmi = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), Trsf)
        Superf = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), Supf)
        CoeffH = String.Format(LibraryMessaggi.Mes(LibraryMessaggi.TipoTxt.Test), CHf)
        Return (0)
    End Function

    ''' <summary>
    ''' Recomputes ComponenteTemporaneo from panel 3 in its stored partition. On success it updates
    ''' the component, the panel output and the project parameters and flags the component as
    ''' modified.
    ''' </summary>
    Public Function CalcoloCOMP_Temporaneo() As Integer
        Dim VettZ(1) As LibraryStrutture.Zona
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim Igro As New LibraryStrutture.Componente_Igrometria(1)
        Dim VettE(0) As LibraryStrutture.Elemento
        Dim IndZ As Integer
        Dim OggZE As LibraryStrutture.EZona
        Dim OggD As LibraryStrutture.Divisorio
        Dim OggC As LibraryStrutture.Componente
        Dim VettEE As LibraryStrutture.EElemento
        Dim ParamG As LibraryStrutture.Parametri_Generali

        ' The setup code goes into IndZ, which is reused as the loop index below and finally holds
        ' the library code.
        IndZ = Set_Up_Calcolo_ZonaE()

        Get_data_from_Panel3(FormMain, MD_GlobalVar.ComponenteTemporaneo)
        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        OggZE = MD_GlobalVar.VettoreZone.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_ZONA_Albero)
        If OggZE.VettoreDivisori Is Nothing Then Return (0)
        OggDE = OggZE.VettoreDivisori.Item(MD_GlobalVar.ComponenteTemporaneo.CoordinateComponente.Indice_DIVISORIO_Albero)
        VettZ(0) = OggZE.IZona
        If OggDE.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO Then
            OggZE = MD_GlobalVar.VettoreZone.Item(OggDE.CoordinateDivisorioB.Indice_ZONA_Albero)
        Else
            OggZE = MD_GlobalVar.ZOnaEsterna
        End If
        VettZ(1) = OggZE.IZona
        OggD = OggDE.IDivisorio
        If Not MD_GlobalVar.ComponenteTemporaneo.VettoreElementi Is Nothing Then
            For IndZ = 0 To MD_GlobalVar.ComponenteTemporaneo.VettoreElementi.Count - 1
                VettEE = MD_GlobalVar.ComponenteTemporaneo.VettoreElementi.Item(IndZ)
                ReDim Preserve VettE(IndZ)
                VettE(IndZ) = VettEE.IElemento
            Next
        End If
        OggC = MD_GlobalVar.ComponenteTemporaneo.IComponente
        ' n_el is set from the temporary component's element list, matching the elements copied
        ' into VettE.
        OggC.n_el = 0
        If Not MD_GlobalVar.ComponenteTemporaneo.VettoreElementi Is Nothing Then OggC.n_el = MD_GlobalVar.ComponenteTemporaneo.VettoreElementi.Count
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        Igro = MD_GlobalVar.ComponenteTemporaneo.Igrometria
        IndZ = Trasm_Comp(ParamG, VettZ(0), OggD, OggC, VettE(0), Igro)

        If IndZ = 0 Then
            MD_GlobalVar.ComponenteTemporaneo.IComponente = OggC
            MD_GlobalVar.ComponenteTemporaneo.Igrometria = Igro
            Set_Output_Dati_Componente(FormMain, MD_GlobalVar.ComponenteTemporaneo)
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
            GSave.Componente_Modificato()
        End If
        CalcoloCOMP_Temporaneo = IndZ
    End Function

    ''' <summary>
    ''' Same as CalcoloDIVI_Progetto but on DivisorioTemporaneo read from panel 2. On success it
    ''' updates the panel output and marks the partition modified.
    ''' </summary>
    Public Function CalcoloDIVI_Temporaneo() As Integer
        Dim IndZ As Integer

        IndZ = Set_Up_Calcolo_ZonaE()

        Get_data_from_Panel2(FormMain, MD_GlobalVar.DivisorioTemporaneo)
        If MD_GlobalVar.VettoreZone.Count < 1 Then Return (0)
        IndZ = Calcolo_Divisorio(MD_GlobalVar.DivisorioTemporaneo, MD_GlobalVar.DivisorioTemporaneo.CoordinateDivisorioA.Indice_ZONA_Albero)
        If IndZ = 0 Then
            Set_Output_Dati_Divisorio(FormMain, MD_GlobalVar.DivisorioTemporaneo)
            GSave.Divisorio_Modificato()
        End If
        Return (IndZ)
    End Function


    ''' <summary>
    ''' Recomputes ZonaTemporanea from panel 1: ventilation first through Calcolo_Ventilazione_Zone,
    ''' then heat demand over its partitions.
    ''' </summary>
    Public Function CalcoloZona_Temporaneo() As Integer
        Dim VettDi(0) As LibraryStrutture.Divisorio
        Dim OggDE As LibraryStrutture.EDivisorio
        Dim IndD As Integer
        Dim ParamG As LibraryStrutture.Parametri_Generali
        Dim Ogg As LibraryStrutture.Zona

        OggDE = New LibraryStrutture.EDivisorio(1)
        Set_Up_Calcolo_ZonaE()

        Get_Data_from_Panel1(FormMain, MD_GlobalVar.ZonaTemporanea)

        ' A ventilation failure returns 1 rather than the library's code. That routine also reruns
        ' the setup and rereads panel 1.
        If Calcolo_Ventilazione_Zone() <> 0 Then Return (1)

        ' The zone is copied after ventilation, so it already carries the ventilation results
        ' stored on success.
        Ogg = MD_GlobalVar.ZonaTemporanea.IZona
        Ogg.n_div = 0

        If Not MD_GlobalVar.ZonaTemporanea.VettoreDivisori Is Nothing Then
            Ogg.n_div = MD_GlobalVar.ZonaTemporanea.VettoreDivisori.Count
            For IndD = 0 To MD_GlobalVar.ZonaTemporanea.VettoreDivisori.Count - 1
                OggDE = MD_GlobalVar.ZonaTemporanea.VettoreDivisori.Item(IndD)
                ReDim Preserve VettDi(IndD)
                VettDi(IndD) = OggDE.IDivisorio
            Next
        End If
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        ' IndD, the loop index above, now receives the library code that this function returns.
        IndD = Trasm_ZONA(ParamG, Ogg, VettDi(0))
        If IndD = 0 Then
            MD_GlobalVar.ZonaTemporanea.IZona = Ogg
            Riporta_Divisori(MD_GlobalVar.ZonaTemporanea.VettoreDivisori, VettDi, Ogg.n_div)
            Set_Data_To_Panel1(FormMain, MD_GlobalVar.ZonaTemporanea)
            MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
            GSave.Zona_Modificata()
        End If
        Return (IndD)
    End Function

    ''' <summary>
    ''' Primes ParamG and the external zone in the library. An IdTipoCalc below 1, the default -1
    ''' included, selects the project's own calculation type.
    ''' </summary>
    Public Function Set_Up_Calcolo_ZonaE(Optional ByVal IdTipoCalc As Integer = -1) As Integer
        Dim ZAmb As LibraryStrutture.Zona
        Dim ParamG As LibraryStrutture.Parametri_Generali
        Dim IndZ As Integer

        ZAmb = MD_GlobalVar.ZOnaEsterna.IZona
        ParamG = MD_GlobalVar.ProgettoTemporaneo.IProgetto
        If IdTipoCalc < 1 Then
            IndZ = SetUpCalcolo(MD_GlobalVar.STR_DatiE.TipoCalcolo_Progetto, ParamG, ZAmb)
        Else
            IndZ = SetUpCalcolo(IdTipoCalc, ParamG, ZAmb)
        End If
        ' Both copies are stored back whatever the library returns. Callers mostly ignore this
        ' code.
        MD_GlobalVar.ProgettoTemporaneo.IProgetto = ParamG
        MD_GlobalVar.ZOnaEsterna.IZona = ZAmb

        Return (IndZ)
    End Function
#End Region
End Module
