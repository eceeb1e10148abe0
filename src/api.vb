''' <summary>
''' Switches the system default locale's decimal separator to comma and its thousands separator to
''' period, then puts the earlier values back. SetWindowsDecimalSeparator first saves the separators
''' from the .NET current culture into two module fields, then writes the new ones through
''' SetLocaleInfoA. ReSetWindowsDecimalSeparator writes those saved strings back, so it must follow
''' a Set call in the same run, or it writes fields that were never filled. Any exception in either
''' routine is shown in a critical message box instead of being raised.
''' </summary>
Module api

    Private Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
    Private Declare Function SetLocaleInfo Lib "kernel32" _
                     Alias "SetLocaleInfoA" (ByVal Locale As Integer, _
                     ByVal LCType As Integer, _
                     ByVal lpLCData As String) As Integer

    Private Const LOCALE_SDECIMAL As Long = &HE ' decimal separator
    Private Const LOCALE_STHOUSAND As Long = &HF ' thousand separator
    Private Const LOCALE_SGROUPING As Long = &H10 ' digit grouping
    Private Const LOCALE_IDIGITS As Long = &H11 ' number of fractional digits
    Private Const LOCALE_ILZERO As Long = &H12 ' leading zeroes for decimal fields
    Private Const LOCALE_INEGNUMBER As Long = &H1010 ' negative number format
    Private Const LOCALE_SNATIVEDIGITS As Long = &H13 ' native digits for 0-9
    Private Const LOCALE_SPOSITIVESIGN As Long = &H50 ' positive sign
    Private Const LOCALE_SNEGATIVESIGN As Long = &H51 ' negative sign

    ''' <summary>
    ''' These are filled by SetWindowsDecimalSeparator and read back by
    ''' ReSetWindowsDecimalSeparator.
    ''' </summary>
    Private MEMO_VIRGOLA As String
    Private MEMO_PUNTO As String

    Public Sub SetWindowsDecimalSeparator()
        Dim lret As Integer

        Try
            ' Memorizza attuali valori
            MEMO_VIRGOLA = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.ToString
            MEMO_PUNTO = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator.ToString

            'Set numeric format
            lret = GetSystemDefaultLCID()

            SetLocaleInfo(lret, LOCALE_SDECIMAL, ",")
            SetLocaleInfo(lret, LOCALE_STHOUSAND, ".")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

    Public Sub ReSetWindowsDecimalSeparator()
        Dim lret As Integer

        Try
            'Reset numeric format to previous values
            lret = GetSystemDefaultLCID()

            SetLocaleInfo(lret, LOCALE_SDECIMAL, MEMO_VIRGOLA)
            SetLocaleInfo(lret, LOCALE_STHOUSAND, MEMO_PUNTO)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub

End Module
