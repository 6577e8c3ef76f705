Imports Microsoft.Win32
Public Class Regedit
    ''' <summary>
    ''' Cached value; SaveStateInfo writes it out, while GetStateInfo and the RegValue setter
    ''' replace it.
    ''' </summary>
    Private pVal As String
    Private KeyName As String
    Private ValueName As String
    ''' <summary>
    ''' Only the exact string HKEY_CURRENT_USER selects the current user hive; anything else falls
    ''' to the local machine hive.
    ''' </summary>
    Private HKEY As String

    'Property to set or get the state
    Property RegValue() As String
        Get
            Return pVal
        End Get
        Set(ByVal Value As String)
            ' Changes only the cache; the registry is untouched until SaveStateInfo runs.
            pVal = Value
        End Set
    End Property

    'Routine to save the state
    Sub SaveStateInfo()
        Dim Key As RegistryKey

        If HKEY = "HKEY_CURRENT_USER" Then
            ' CreateSubKey opens the key or creates it, path included, and returns it writable for
            ' SetValue.
            Key = Registry.CurrentUser.CreateSubKey(KeyName)
            Key.SetValue(ValueName, pVal)
        Else
            Key = Registry.LocalMachine.CreateSubKey(KeyName)
            Key.SetValue(ValueName, pVal)
        End If
        Key.Close()

    End Sub

    'Routine to retrieve the state
    Sub GetStateInfo()
        If HKEY = "HKEY_CURRENT_USER" Then
            Dim Key As RegistryKey = Registry.CurrentUser

            Try
                Key = Key.OpenSubKey(KeyName)
                ' If the key is missing, Key is Nothing, so this throws and the Catch stores an
                ' empty string; a missing value under an existing key yields Nothing instead.
                pVal = Key.GetValue(ValueName)
                Key.Close()
            Catch
                pVal = ""
            End Try

        Else

            Dim Key As RegistryKey = Registry.LocalMachine

            Try
                Key = Key.OpenSubKey(KeyName)
                pVal = Key.GetValue(ValueName)
                Key.Close()
            Catch
                pVal = ""
            End Try

        End If

    End Sub


    'ce constructeur faut l'initialiser
    Public Sub New(ByVal RegistryKeyName As String, ByVal RegistryValueName As String, ByVal UseHKEYUserOnly As Boolean)
        If UseHKEYUserOnly Then HKEY = "HKEY_CURRENT_USER" Else HKEY = "HKEY_LOCAL_MACHINE"
        KeyName = RegistryKeyName
        ValueName = RegistryValueName
        ' Loads the stored value at once, so RegValue reflects the registry right after
        ' construction.
        GetStateInfo()
    End Sub


    Public Sub New()
    End Sub

End Class
