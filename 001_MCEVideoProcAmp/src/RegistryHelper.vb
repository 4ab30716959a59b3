''' <summary>
''' Reads and writes named values under a fixed subkey of HKEY_LOCAL_MACHINE, with the path built at
''' run time by StringDecryptor; reads fall back to the caller's default, and writes call
''' CreateSubKey when the key cannot be opened writable.
''' </summary>
Module RegistryHelper
    Friend Function ReadRegistryValue(ByRef valueName As String, ByRef defaultValue As Object) As Object
        Dim key As Microsoft.Win32.RegistryKey
        ReadRegistryValue = defaultValue


        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(String.Intern(StringDecryptor.DecryptString("}M^QLTLXZG}@^^WQGLXK@GL`RW_^L@M@", 1432214357)), False)

        If Not IsNothing(key) Then
            ' GetValue also returns defaultValue when the key exists but the value is absent, so
            ' both missing cases give the default.
            ReadRegistryValue = key.GetValue(valueName, defaultValue)
            key.Close()
        End If
    End Function
    Friend Sub WriteRegistryValue(ByRef valueName As String, ByRef value As Object)
        Dim key As Microsoft.Win32.RegistryKey

        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(String.Intern(StringDecryptor.DecryptString("MYW@Z`NLXZG}@^^WQGLXK@GL`RW_^L@M@", 1499180940)), True)
        If IsNothing(key) Then key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(String.Intern(StringDecryptor.DecryptString("@Z`NLXZG}@^^WQGLXK@GL`RW_^", 1411402049)))
        key.SetValue(valueName, value)
        key.Close()
    End Sub
End Module
