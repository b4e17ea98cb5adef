Option Compare Text

' Suggests the files and folders of the folder that the text names up to its last separator.
Public Class FileSystemStringSource
    Inherits StringSource

    Public Overrides Function GetStrings(ByVal [namespace] As String, ByVal text As String) As String()
        Dim folder As String = text.Substring(0, text.LastIndexOfAny(New Char() {Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar}) + 1)
        Dim strings As New List(Of String)
        Try
            For Each entry As String In Directory.GetFileSystemEntries(folder)
                ' Kept in the form the user typed.
                strings.Add(folder & Path.GetFileName(entry))
            Next
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
            ' A folder that is missing or can't be read, or no folder at all, gives nothing while the user types.
        End Try
        Return strings.ToArray()
    End Function

End Class
