' Reads and writes key values in INI files through the ANSI Windows profile API, trimming spaces
' on both ends of each value. LeggiFileIni turns any miss into an empty string, while
' LeggiFileIniErr leaves the caller's variable untouched and returns a status code.
Option Explicit On
Module LibraryIni
    'funzioni per leggere e scrivere file ini
    Private Declare Function GetPrivateProfileString Lib "kernel32" _
    Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpDefault As String, ByVal _
    lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName _
    As String) As Integer


    Private Declare Function WritePrivateProfileString Lib "kernel32" _
       Alias "WritePrivateProfileStringA" (ByVal lpApplicationName _
       As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public Sub ScriviFileIni(ByVal Classe As String, ByVal Campo As String, ByVal Valore As String, ByVal myfile As String)
        Dim Success As Integer
        ' Surrounding spaces are dropped, so "  abc " is stored as "abc"; the API result in
        ' Success is never checked.
        Valore = LTrim$(RTrim$(Valore))
        Success = WritePrivateProfileString(Classe, Campo, Valore, myfile)
    End Sub
    Public Sub LeggiFileIni(ByVal Classe As String, ByVal Campo As String, ByVal DefaultZero As String, ByRef Val As String, ByVal Myfile As String)
        Dim LenBuf, CharsCopied As Integer
        ' Values longer than this 255-character buffer are cut short by the API.
        Dim Buffer As String = New String(vbNullChar, 255)
        LenBuf = Len(Buffer)
        If System.IO.File.Exists(Myfile) Then
            CharsCopied = GetPrivateProfileString(Classe, Campo, DefaultZero, Buffer, LenBuf, Myfile)
            ' The API returns the count of characters copied, and it copies the default when the
            ' key is absent, so zero means an empty value and an empty default.
            If CharsCopied = 0 Then
                Buffer = ""
            Else
                Buffer = Left$(Buffer, CharsCopied)
                Buffer = LTrim$(RTrim$(Buffer))
            End If

            Val = Buffer
        Else
            Val = ""
        End If

    End Sub
    Public Function LeggiFileIniErr(ByVal Classe As String, ByVal Campo As String, ByVal DefaultZero As String, ByRef Val As String, ByVal Myfile As String) As Integer
        Dim LenBuf, CharsCopied As Integer
        Dim Buffer As String = New String(vbNullChar, 255)
        LenBuf = Len(Buffer)
        If System.IO.File.Exists(Myfile) Then
            CharsCopied = GetPrivateProfileString(Classe, Campo, DefaultZero, Buffer, LenBuf, Myfile)
            ' Val keeps its earlier value on both error paths: -1 means nothing was copied, and -2
            ' means the file does not exist.
            If CharsCopied = 0 Then
                Return -1
            End If
            Buffer = Left$(Buffer, CharsCopied)
            Buffer = LTrim$(RTrim$(Buffer))
            Val = Buffer
            Return 0
        Else
            Return -2
        End If
    End Function
End Module
