Option Compare Text

' The default string source: the strings the user saved, per application and namespace, in the registry.
Public Class RegistryStringSource
    Inherits StringSource

    ''' <summary>
    ''' The typed text is not used: every string saved under the namespace comes back, oldest first,
    ''' and an absent key gives an empty array.
    ''' </summary>
    Public Overrides Function GetStrings(ByVal [namespace] As String, ByVal text As String) As String()
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName([namespace]))
            If key Is Nothing Then Return New String() {}
            Return CType(key.GetValue("Strings", New String() {}), String())
        End Using
    End Function

    Public Overrides Sub Update(ByVal [namespace] As String, ByVal text As String)
        Dim strings() As String = Me.GetStrings([namespace], text)
        ' The = test runs under Option Compare Text, so Nothing counts as empty too. Array.IndexOf
        ' uses default string equality, which is case-sensitive, so "Abc" is still added when
        ' "abc" is saved.
        If text = "" OrElse Array.IndexOf(strings, text) >= 0 Then Return
        ' This grows the array by one slot. For example, two saved strings give an upper bound of
        ' 2, and the text goes in at index 2, at the end.
        ReDim Preserve strings(strings.Length)
        strings(strings.Length - 1) = text
        ' Closing the key writes it, also under Mono.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName([namespace]))
            key.SetValue("Strings", strings, RegistryValueKind.MultiString)
        End Using
    End Sub

    ''' <summary>
    ''' A namespace of Nothing adds nothing, so the key ends in "\AutoComplete\".
    ''' </summary>
    Private Shared Function KeyName(ByVal [namespace] As String) As String
        Return "Software\" & Application.CompanyName & "\" & Application.ProductName & "\AutoComplete\" & [namespace]
    End Function

End Class
