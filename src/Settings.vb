' Keeps user settings as named text values in one registry subkey under HKEY_CURRENT_USER; each
' accessor opens it writable, creates it when absent and closes it before returning. Missing
' values fall back to built-in defaults: GetString returns them without saving, while GetBoolean
' also writes its default back.
Imports Microsoft.Win32

Public Class Settings
    Sub SetString(ByVal Key As String, ByVal Value As String)
        Dim UserSoft As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Soldavia\ISO Compressor", True)
        If UserSoft Is Nothing Then
            UserSoft = Registry.CurrentUser.CreateSubKey("Software\Soldavia\ISO Compressor")
        End If
        If Not UserSoft Is Nothing Then
            UserSoft.SetValue(Key, Value, RegistryValueKind.String)
        End If
        UserSoft.Close()
    End Sub

    Sub SetBoolean(ByVal Key As String, ByVal Value As Boolean)
        Dim UserSoft As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Soldavia\ISO Compressor", True)
        If UserSoft Is Nothing Then
            UserSoft = Registry.CurrentUser.CreateSubKey("Software\Soldavia\ISO Compressor")
        End If
        If Not UserSoft Is Nothing Then
            ' Passing the Boolean with String kind stores its text form, so True is saved as
            ' "True".
            UserSoft.SetValue(Key, Value, RegistryValueKind.String)
        End If
        UserSoft.Close()
    End Sub

    Function GetString(ByVal Key As String)
        Dim Result As String = ""
        Dim UserSoft As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Soldavia\ISO Compressor", True)

        If UserSoft Is Nothing Then
            UserSoft = Registry.CurrentUser.CreateSubKey("Software\Soldavia\ISO Compressor")
        End If

        If Not UserSoft Is Nothing Then
            ' GetValue yields Nothing when the name is absent, which triggers the default below; a
            ' stored empty string is returned as is.
            Result = UserSoft.GetValue(Key)
        End If

        If Result Is Nothing Then Result = GetDefaultString(Key)

        UserSoft.Close()
        Return Result
    End Function

    Function GetBoolean(ByVal Key As String)
        Dim Result As Boolean
        Dim UserSoft As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Soldavia\ISO Compressor", True)

        If UserSoft Is Nothing Then
            UserSoft = Registry.CurrentUser.CreateSubKey("Software\Soldavia\ISO Compressor")
        End If
        Dim s As String = ""
        If Not UserSoft Is Nothing Then
            s = UserSoft.GetValue(Key)
        End If

        ' Covers both a missing and an empty value; saving the default makes the next read take
        ' the Else branch.
        If s = "" Then
            Result = GetDefaultBoolean(Key)
            UserSoft.SetValue(Key, Result, RegistryValueKind.String)
        Else
            Result = s
        End If

        UserSoft.Close()
        Return Result
    End Function

    Private Function GetDefaultString(ByVal Key As String)
        Dim Result As String = ""

        ' Any key not listed gets an empty string; yes/no options default to text, like stored
        ' booleans.
        If Key = "Language" Then Result = "English"
        If Key = "CopyToPSP" Then Result = "False"
        If Key = "SpaceToDash" Then Result = "True"
        If Key = "DeleteSource" Then Result = "False"
        If Key = "Format" Then Result = "CSO"

        Return Result
    End Function

    ''' <summary>
    ''' Result is never assigned, so this returns False for every key.
    ''' </summary>
    Private Function GetDefaultBoolean(ByVal Key As String)
        Dim Result As Boolean

        Return Result
    End Function
End Class
