Option Compare Text

' Suggests the user's history list: the typed URLs the shell keeps in the registry, url1, url2, ...
Public Class HistoryStringSource
    Inherits StringSource

    Public Overrides Function GetStrings(ByVal [namespace] As String, ByVal text As String) As String()
        Dim strings As New List(Of String)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs")
            If key Is Nothing Then Return strings.ToArray()
            Dim entry As Object = key.GetValue("url1")
            Do While entry IsNot Nothing
                strings.Add(CStr(entry))
                entry = key.GetValue("url" & (strings.Count + 1))
            Loop
        End Using
        Return strings.ToArray()
    End Function

End Class
