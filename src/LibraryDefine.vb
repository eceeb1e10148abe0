''' <summary>
''' Holds the enumerations shared by the calculation and the forms, plus two converters between the
''' component-type codes used on each side. The calculation side numbers wall, window and thermal
''' bridge 0, 10 and 20, while the form side numbers them 0, 1 and 2. Each converter maps one scheme
''' to the other by Select Case and writes the matched value back through its ByRef argument, so an
''' unrecognised code leaves the caller's variable reset to PARETE.
''' </summary>
Module LibraryDefine

    Public Enum COMPONENTE_TIPO_DLL
        PARETE = 0
        FINESTRA = 10
        PONTETERMICO = 20
        ''' <summary>
        ''' OPACO, TRASPARENTE and PONTE carry the same values as PARETE, FINESTRA and PONTETERMICO,
        ''' so they convert exactly like them.
        ''' </summary>
        OPACO = PARETE
        TRASPARENTE = FINESTRA
        PONTE = PONTETERMICO
    End Enum
    Public Enum COMPONENTE_TIPO_FORM
        PARETE = 0
        FINESTRA = 1
        PONTETERMICO = 2
    End Enum

    Public Enum DIVISORIO_VERTICALE_SOLAIO_TETTO
        VERTICALE = 0
        SOLAIO = 1
        TETTO = 2
    End Enum
    Public Enum DIVISORIO_INTERNO_VERSO
        INTERNO_ESTERNO = 0
        INTERNO_TERRENO = 1
        INTERNO_INTERNO = 2
    End Enum
    ''' <summary>
    ''' Values of EComponente.Localizzazione, a copy of its partition's localizz. INTERNO is the
    ''' component between the inside and the outside air, the one the Glaser check applies to.
    ''' </summary>
    Public Enum COMPONENTE_LOCALIZZAZIONE
        INTERNO = DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO
    End Enum
    Public Enum TIPO_DIVI_AB
        NONTIPO = 0
        NATIVO = 1
        COLONE = 3 + 2
    End Enum

    Public Enum TIPO_CALCOLO
        TIPO_MENSILE = 0
        TIPO_STAGIONALE = 12
    End Enum
    Public Enum STATO_CALCOLI
        NONCALCOLTATA = 0
        CALCOLATA = 1 : ERRORECALCOLO = 3
    End Enum


    ' -------------------------------------------------------------------
    ' conver Type FORM_DLL  Tipo componenete 
    ' -------------------------------------------------------------------
    Public Function ConvTipoC_Form(ByRef ValDll As COMPONENTE_TIPO_DLL) As COMPONENTE_TIPO_FORM

        Select Case ValDll
            Case COMPONENTE_TIPO_DLL.FINESTRA
                ValDll = COMPONENTE_TIPO_DLL.FINESTRA
                Return COMPONENTE_TIPO_FORM.FINESTRA
            Case COMPONENTE_TIPO_DLL.PONTETERMICO
                ValDll = COMPONENTE_TIPO_DLL.PONTETERMICO
                Return COMPONENTE_TIPO_FORM.PONTETERMICO
            ' Example: a DLL value of 15 matches no case, so the caller's variable becomes PARETE
            ' (0) and the form value PARETE is returned.
            Case Else
                ValDll = COMPONENTE_TIPO_DLL.PARETE
                Return COMPONENTE_TIPO_FORM.PARETE
        End Select

    End Function

    Public Function ConvTipoC_Dll(ByRef TipoComp As COMPONENTE_TIPO_FORM) As COMPONENTE_TIPO_DLL

        Select Case TipoComp
            Case COMPONENTE_TIPO_FORM.FINESTRA
                TipoComp = COMPONENTE_TIPO_FORM.FINESTRA
                Return COMPONENTE_TIPO_DLL.FINESTRA
            Case COMPONENTE_TIPO_FORM.PONTETERMICO
                TipoComp = COMPONENTE_TIPO_FORM.PONTETERMICO
                Return COMPONENTE_TIPO_DLL.PONTETERMICO
            Case Else
                TipoComp = COMPONENTE_TIPO_FORM.PARETE
                Return COMPONENTE_TIPO_DLL.PARETE
        End Select

    End Function

End Module
