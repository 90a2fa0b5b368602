' STAND-IN, not the program's own code: Mono 6.8's Registry.SetValue(keyName, Nothing, value)
' throws NullReferenceException, and the program writes a key's default value that way all over.
' Off Windows, My.Computer.Registry is this proxy: SetValue with a Nothing value name writes the
' default value (""), everything else hands on to Microsoft.Win32.Registry as it is.
Imports Microsoft.Win32

Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly StandInRegistry As New RegistryStandIn

        Public Shadows ReadOnly Property Registry() As RegistryStandIn
            Get
                Return StandInRegistry
            End Get
        End Property
    End Class

    Friend Class RegistryStandIn
        Public ReadOnly Property ClassesRoot() As RegistryKey
            Get
                Return Microsoft.Win32.Registry.ClassesRoot
            End Get
        End Property

        Public ReadOnly Property CurrentUser() As RegistryKey
            Get
                Return Microsoft.Win32.Registry.CurrentUser
            End Get
        End Property

        Public ReadOnly Property LocalMachine() As RegistryKey
            Get
                Return Microsoft.Win32.Registry.LocalMachine
            End Get
        End Property

        Public Function GetValue(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)
        End Function

        Public Sub SetValue(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)
            Microsoft.Win32.Registry.SetValue(keyName, If(valueName, ""), value)
        End Sub

        Public Sub SetValue(ByVal keyName As String, ByVal valueName As String, ByVal value As Object, ByVal valueKind As RegistryValueKind)
            Microsoft.Win32.Registry.SetValue(keyName, If(valueName, ""), value, valueKind)
        End Sub
    End Class
End Namespace
