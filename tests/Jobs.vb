Imports A_DIME

''' <summary>
''' Each Fact drives one job in a child process (see Driver); the Sub it names is what the user
''' does there.
''' </summary>
Public Class Jobs
    <Fact>
    Public Sub SingleLineIsWrittenBackOnEnter()
        Assert.Equal("φ12.5", Drive(NameOf(TypeAndEnter), "ABC"))
    End Sub

    Public Shared Sub TypeAndEnter(f As Form1)
        Assert.Equal("寸法編集（色無）", f.Text)
        Assert.Equal("ABC", f.TextBox1.SelectedText)
        f.TextBox1.SelectedText = "φ12.5"
        Key(f, Keys.Enter)
    End Sub
End Class
