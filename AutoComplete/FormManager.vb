Option Compare Text

' Gives each TextBox of a form AutoComplete suggestions from its string source, and saves their text on request.
Public Class FormManager
    Inherits Component
    Implements ISupportInitialize

    Private ReadOnly Namespaces As New Dictionary(Of Control, String)
    Private ReadOnly StringSources As New Dictionary(Of Control, StringSource)

    ' The name that the control's strings are kept under.
    Public Sub SetNamespace(ByVal control As Control, ByVal name As String)
        Me.Namespaces(control) = name
        ' A control given no source uses the registry, the default.
        If Not Me.StringSources.ContainsKey(control) Then Me.StringSources(control) = New RegistryStringSource
    End Sub

    Public Sub SetStringSource(ByVal control As Control, ByVal source As StringSource)
        Me.StringSources(control) = source
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        For Each control As Control In Me.StringSources.Keys
            Dim box As TextBox = TryCast(control, TextBox)
            If box Is Nothing Then Continue For
            ' A custom source is the kind that Mono shows; it is refilled as the user types.
            box.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            box.AutoCompleteSource = AutoCompleteSource.CustomSource
            AddHandler box.TextChanged, AddressOf Me.TextBox_TextChanged
            Me.TextBox_TextChanged(box, EventArgs.Empty)
        Next
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim strings() As String = Me.StringSources(box).GetStrings(Me.NamespaceOf(box), box.Text)
        box.AutoCompleteCustomSource.Clear()
        box.AutoCompleteCustomSource.AddRange(strings)
    End Sub

    ' Hands each control's current text to its source; a failure to save reaches the caller.
    Public Sub UpdateStringSources()
        For Each control As Control In Me.StringSources.Keys
            Me.StringSources(control).Update(Me.NamespaceOf(control), control.Text)
        Next
    End Sub

    Private Function NamespaceOf(ByVal control As Control) As String
        Dim name As String = Nothing
        Me.Namespaces.TryGetValue(control, name)
        Return name
    End Function

End Class
