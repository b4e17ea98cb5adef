Option Compare Text

' Where a control's AutoComplete strings come from; FormManager hands each one its control's namespace.
Public MustInherit Class StringSource

    ' Returns the strings to suggest for the text typed so far.
    Public MustOverride Function GetStrings(ByVal [namespace] As String, ByVal text As String) As String()

    ' Keeps the text so that it is suggested the next time; a read-only source keeps nothing.
    Public Overridable Sub Update(ByVal [namespace] As String, ByVal text As String)
    End Sub

End Class
