' Stores and reads named settings under the local-machine registry key SOFTWARE\MCEVideoProcAmp,
' returning a caller-supplied default when the key is absent and creating the key on first write.
Imports Microsoft.Win32

Friend Module MachineRegistry

    Friend Function GetRegistryValue(ByRef valueName As String, ByRef defaultData As Object) As Object

        Dim registryKey As RegistryKey
        ' Set first so a missing key still yields the default.
        GetRegistryValue = defaultData

        registryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\MCEVideoProcAmp")
        If Not IsNothing(registryKey) Then
            ' GetValue also returns defaultData when this name is missing under an existing key.
            GetRegistryValue = registryKey.GetValue(valueName, defaultData)
            registryKey.Close()
        End If

    End Function

    Friend Sub SetRegistryValue(ByRef valueName As String, ByRef value As Object)

        Dim registryKey As RegistryKey
        ' The True argument opens the key writable, which SetValue needs.
        registryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\MCEVideoProcAmp", True)
        ' CreateSubKey runs only when the key does not exist yet.
        If IsNothing(registryKey) Then registryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\MCEVideoProcAmp")
        registryKey.SetValue(valueName, value)
        registryKey.Close()

    End Sub

End Module
