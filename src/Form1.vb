' Starts a form whose update button tells FormManager1 to update its string sources and shows any
' failure in a warning box. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Imports LaMarvin.Windows.Forms.AutoComplete

Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs the form's message loop on the single-threaded apartment thread that Windows Forms
    ''' requires.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Try
            Me.FormManager1.UpdateStringSources()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
