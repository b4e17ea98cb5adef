Option Compare Text

Partial Class Form1

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents UpdateButton As System.Windows.Forms.Button
    Private WithEvents FormManager1 As LaMarvin.Windows.Forms.AutoComplete.FormManager
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FormManager1 = New LaMarvin.Windows.Forms.AutoComplete.FormManager
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.UpdateButton = New System.Windows.Forms.Button
        CType(Me.FormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(160, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.FormManager1.SetNamespace(Me.TextBox1, "TextBox1")
        Me.TextBox1.Size = New System.Drawing.Size(288, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(160, 104)
        Me.TextBox2.Name = "TextBox2"
        Me.FormManager1.SetNamespace(Me.TextBox2, "TextBox2")
        Me.TextBox2.Size = New System.Drawing.Size(376, 20)
        Me.FormManager1.SetStringSource(Me.TextBox2, New LaMarvin.Windows.Forms.AutoComplete.FileSystemStringSource)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(160, 184)
        Me.TextBox3.Name = "TextBox3"
        Me.FormManager1.SetNamespace(Me.TextBox3, "TextBox3")
        Me.TextBox3.Size = New System.Drawing.Size(376, 20)
        Me.FormManager1.SetStringSource(Me.TextBox3, New LaMarvin.Windows.Forms.AutoComplete.HistoryStringSource)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(160, 256)
        Me.TextBox4.Name = "TextBox4"
        Me.FormManager1.SetNamespace(Me.TextBox4, "TextBox4")
        Me.TextBox4.Size = New System.Drawing.Size(376, 20)
        Me.FormManager1.SetStringSource(Me.TextBox4, New LaMarvin.Windows.Forms.AutoComplete.MostRecentlyUsedStringSource)
        Me.TextBox4.TabIndex = 14
        Me.TextBox4.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Registry string source:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 40)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Stores user-entered strings in the Registry. This is the default string source. " & _
        "Click the Update button to update the string list to include the current TextBox" & _
        " text."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(160, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(376, 32)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Displays file paths from the file system. In order to see the AutoComplete entrie" & _
        "s, start typing a valid file path, i.e. ""C:\""."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "&FileSystem string source:"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(24, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(512, 3)
        Me.Label5.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(24, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(512, 3)
        Me.Label6.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(160, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(376, 24)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Displays file paths and URLs from the user's history list."
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 23)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "&History string source:"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(24, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(512, 3)
        Me.Label9.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(160, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(384, 32)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Displays file paths and URLs for the Most Recently Used items."
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 256)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 23)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "&MRUFiles string source:"
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(464, 16)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.TabIndex = 2
        Me.UpdateButton.Text = "&Update"
        '
        'Form1
        '
        Me.AcceptButton = Me.UpdateButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(554, 319)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "LaMarvin Dynamic AutoComplete Tool™ Demo"
        CType(Me.FormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
