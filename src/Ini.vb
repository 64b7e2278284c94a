''' <summary>
''' Reads and writes pref.ini in the application's startup folder through the ANSI private-profile
''' functions of Kernel32. LireIni and EcrireDansIni are the main wrappers, and callers pass a
''' section, a key and the file path, for example Rubrique_Options, Cle_OnTop and IniPath. Reads
''' fill a space-padded buffer that is then trimmed, and writes turn the API's integer result into a
''' Boolean.
''' </summary>
Module Ini
    Declare Function GetPrivateProfileInt Lib "Kernel32" Alias "GetPrivateProfileIntA" _
        (ByVal lpApplicationName As String, _
         ByVal lpKeyName As String, _
         ByVal nDefault As Integer, _
         ByVal lpFileName As String) As Integer
    Declare Function GetPrivateProfileString Lib "Kernel32" Alias "GetPrivateProfileStringA" _
          (ByVal lpApplicationName As String, _
           ByVal lpKeyName As String, _
           ByVal lpDefault As String, _
           ByVal lpReturnedString As String, _
           ByVal nSize As Int16, _
           ByVal lpFileName As String) As Integer
    Declare Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileStringA" _
        (ByVal lpApplicationName As String, _
         ByVal lpKeyName As String, _
         ByVal lpString As String, _
         ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Set once, when the module is first used. It has no declared type, so it is held as Object.
    ''' </summary>
    Public ReadOnly IniPath = Application.StartupPath & "\pref.ini"

    Public ReadOnly Rubrique_Options As String = "Options"
    Public ReadOnly Cle_Demarrage As String = "Demarrage"
    Public ReadOnly Cle_OnTop As String = "OnTop"

    Function Get_Private_Profile_Int(ByVal cAppName As String, ByVal cKeyName As String, _
                                     ByVal nKeyDefault As Integer, _
                                     ByVal cProfName As String) As Long
        Get_Private_Profile_Int = GetPrivateProfileInt(cAppName, cKeyName, _
                                                       nKeyDefault, cProfName)
    End Function

    Function LireIni(ByVal cAppName As String, ByVal cKeyName As String, ByVal cKeyDefault As String, _
                     ByRef cKeyValue As String, ByVal cProfName As String) As Integer
        ' With a null key name, the API returns every key name of the section, separated by nulls.
        ' That is why this path uses the larger 1024-character buffer. The final TrimEnd only
        ' removes trailing nulls, so the separators between names remain.
        If cKeyName = "" Then ' avec la valeur vide on charge toutes les clés de la rubrique
            cKeyValue = Space(1025)
            LireIni = GetPrivateProfileString(cAppName, vbNullString, "", cKeyValue, 1024, cProfName)
        Else
            ' A value longer than the 255-character buffer is cut short by the API.
            cKeyValue = Space(255)
            LireIni = GetPrivateProfileString(cAppName, cKeyName, cKeyDefault, cKeyValue, 255, cProfName)
        End If
        ' The API fills a fixed-width buffer and ends the value with a null character, so Trim
        ' removes the padding spaces left after the value, then the null is cut off.
        cKeyValue = Trim(cKeyValue).TrimEnd(Chr(0))
    End Function

    Function EcrireDansIni(ByVal cAppName As String, ByVal cKeyName As String, ByVal cKeyValue As String, _
                  ByVal cProfName As String) As Boolean
        Dim blnRC As Long
        blnRC = WritePrivateProfileString(cAppName, cKeyName, cKeyValue, cProfName)
        ' WritePrivateProfileString returns nonzero on success and zero on failure.
        If blnRC <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function LineExists(ByVal value As String)
        ' The comparison ignores case, so only an empty string gives False. Because there is no
        ' declared return type, the Boolean comes back as Object.
        If String.Compare(value, "", True) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
End Module
