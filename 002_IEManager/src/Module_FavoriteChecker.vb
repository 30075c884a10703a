' Keeps the favorite checker's settings (timeout, thread count, invalid-check count and delete
' mode) as DWORD values under the current user's registry key, reading or writing the registry on
' every property access without caching.
Imports W10MPCL


Module Module_FavoriteChecker
    ''' <summary>
    ''' Key path is Software\company\product part before the first hyphen\part after it, each
    ''' trimmed; the product name must contain a hyphen or the (1) index fails when the module
    ''' initializes.
    ''' </summary>
    Private STRegLocation As String = "Software\" & Trim(My.Application.Info.CompanyName) & "\" & Trim(My.Application.Info.ProductName.Split("-"c)(0)) & "\" & Trim(My.Application.Info.ProductName.Split("-"c)(1))

    ''' <summary>
    ''' Stored by its integer value, so RecycleBin is 0 and InvalidURLDir is 1.
    ''' </summary>
    Enum EnumDeleteType
        RecycleBin
        InvalidURLDir
    End Enum

    Public Property FCTimeout_ms As Integer
        Get
            ' The last argument, 15000, is returned when no value has been stored yet.
            Return OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCTimeout_ms", 15000)
        End Get
        Set(value As Integer)
            OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCTimeout_ms", value, -2)
        End Set
    End Property

    Public Property FCThreadNumber As Integer
        Get
            Return OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCThreadNumber", 5)
        End Get
        Set(value As Integer)
            OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCThreadNumber", value, -2)
        End Set
    End Property

    Public Property FCCheckInvalidTimes As Integer
        Get
            Return OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCCheckInvalidTimes", 3)
        End Get
        Set(value As Integer)
            OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCCheckInvalidTimes", value, -2)
        End Set
    End Property


    Public Property FCDeleteType As EnumDeleteType
        Get
            ' Falls back to RecycleBin, stored as 0, when the value is absent.
            Return OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCDeleteType", EnumDeleteType.RecycleBin)
        End Get
        Set(value As EnumDeleteType)
            OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.CurrentUser, STRegLocation, "FCDeleteType", value, -2)
        End Set
    End Property


End Module
