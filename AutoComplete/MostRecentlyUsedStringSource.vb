Option Compare Text

' Suggests the Run box's most recently used list that the shell keeps in the registry, in MRUList order.
Public Class MostRecentlyUsedStringSource
    Inherits StringSource

    Public Overrides Function GetStrings(ByVal [namespace] As String, ByVal text As String) As String()
        Dim strings As New List(Of String)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU")
            If key Is Nothing Then Return strings.ToArray()
            For Each letter As Char In CStr(key.GetValue("MRUList", ""))
                ' Each entry ends in \1, which is not part of it.
                Dim entry As String = CStr(key.GetValue(letter, ""))
                strings.Add(If(entry.EndsWith("\1"), entry.Substring(0, entry.Length - 2), entry))
            Next
        End Using
        Return strings.ToArray()
    End Function

End Class
