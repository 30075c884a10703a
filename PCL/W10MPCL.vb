Imports Microsoft.Win32

Namespace W10MPCL

    Public NotInheritable Class FormSetting

        ''' <summary>
        ''' Starts the program with a new T as its main window.
        ''' </summary>
        Public Shared Sub SubMainStart(Of T As {Form, New})()
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Application.Run(New T)
        End Sub

    End Class

    Public NotInheritable Class MultiLanguage

        Public Enum LanguageType
            English
            Simplified_Chinese
            Traditional_Chinese
        End Enum

        ''' <summary>
        ''' The language of the user interface culture.
        ''' </summary>
        Public Shared ReadOnly Property CurrentLanguage As String
            Get
                Select Case Globalization.CultureInfo.CurrentUICulture.Name
                    Case "zh-TW", "zh-HK", "zh-MO", "zh-Hant"
                        Return LanguageType.Traditional_Chinese.ToString
                    Case "zh-CN", "zh-SG", "zh-Hans"
                        Return LanguageType.Simplified_Chinese.ToString
                End Select
                Return LanguageType.English.ToString
            End Get
        End Property

        ''' <summary>
        ''' Replaces text with string id of the current language, read from the [Strings] section
        ''' of Language\&lt;language&gt;.ini beside the program; text stays as it is when there is none.
        ''' </summary>
        Public Shared Sub StringUpdateLangText(ByRef text As String, ByVal id As Integer)
            Dim langFile As String = IO.Path.Combine(Application.StartupPath, "Language", CurrentLanguage & ".ini")
            If Not IO.File.Exists(langFile) Then Return
            Dim translated As String = PCL.MyClsAccessINI.INIRead(langFile, "Strings", id.ToString)
            If translated <> "" Then text = translated
        End Sub

    End Class

    ''' <summary>
    ''' Reads and writes single registry values. Getters return their default when the key or the
    ''' value is missing; each setter deletes the value when it is given the "missing" value that
    ''' the matching getter uses, and creates the key otherwise.
    ''' </summary>
    Public NotInheritable Class OperateRegistry

        Private Shared Function ReadValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String) As Object
            Using key As RegistryKey = root.OpenSubKey(subKey)
                If key Is Nothing Then Return Nothing
                Return key.GetValue(valueName)
            End Using
        End Function

        Private Shared Sub WriteValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal value As Object, ByVal kind As RegistryValueKind)
            Using key As RegistryKey = root.CreateSubKey(subKey)
                key.SetValue(valueName, value, kind)
            End Using
        End Sub

        Private Shared Sub DeleteValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String)
            Using key As RegistryKey = root.OpenSubKey(subKey, True)
                If key IsNot Nothing Then key.DeleteValue(valueName, False)
            End Using
        End Sub

        Public Shared Function REG_DWORD_GetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal defaultValue As Integer) As Integer
            Dim value As Object = ReadValue(root, subKey, valueName)
            Return If(value Is Nothing, defaultValue, CInt(value))
        End Function

        ''' <summary>
        ''' Writes value, or deletes the value when it equals missingValue.
        ''' </summary>
        Public Shared Sub REG_DWORD_SetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal value As Integer, ByVal missingValue As Integer)
            If value = missingValue Then
                DeleteValue(root, subKey, valueName)
            Else
                WriteValue(root, subKey, valueName, value, RegistryValueKind.DWord)
            End If
        End Sub

        ''' <summary>
        ''' True when the DWORD is not 0, or when it is 0 if reverse is set.
        ''' </summary>
        Public Shared Function REG_DWORD_Boolean_GetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal defaultValue As Boolean, ByVal reverse As Boolean) As Boolean
            Dim value As Object = ReadValue(root, subKey, valueName)
            Return If(value Is Nothing, defaultValue, (CInt(value) <> 0) Xor reverse)
        End Function

        ''' <summary>
        ''' Writes 1 for True and 0 for False (the other way round if reverse is set); with
        ''' deleteWhenFalse, False deletes the value instead.
        ''' </summary>
        Public Shared Sub REG_DWORD_Boolean_SetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal value As Boolean, ByVal deleteWhenFalse As Boolean, ByVal reverse As Boolean)
            If Not value AndAlso deleteWhenFalse Then
                DeleteValue(root, subKey, valueName)
            Else
                WriteValue(root, subKey, valueName, If(value Xor reverse, 1, 0), RegistryValueKind.DWord)
            End If
        End Sub

        Public Shared Function REG_SZ_GetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal defaultValue As String) As String
            Dim value As Object = ReadValue(root, subKey, valueName)
            Return If(value Is Nothing, defaultValue, value.ToString)
        End Function

        ''' <summary>
        ''' Writes value; with deleteWhenEmpty, an empty value deletes it instead.
        ''' </summary>
        Public Shared Sub REG_SZ_SetValue(ByVal root As RegistryKey, ByVal subKey As String, ByVal valueName As String, ByVal value As String, ByVal deleteWhenEmpty As Boolean)
            If value = "" AndAlso deleteWhenEmpty Then
                DeleteValue(root, subKey, valueName)
            Else
                WriteValue(root, subKey, valueName, value, RegistryValueKind.String)
            End If
        End Sub

    End Class

End Namespace
