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

    <Fact>
    Public Sub SettingsAreKeptForTheNextStart()
        Dim home = NewFolder()
        Assert.Equal("ABC", Drive(NameOf(SetSlot2AndColour), "ABC", home))
        Assert.Equal("{\C3;RABC}", Drive(NameOf(UseSlot2), "ABC", home))
    End Sub

    Public Shared Sub SetSlot2AndColour(f As Form1)
        f.Button12.PerformClick()
        f.Bt2.PerformClick()
        f.TextBox2.Text = "DD"
        f.TextBox3.Text = "R"
        f.ComboBox1.SelectedItem = 3
        f.CheckBox1.Checked = True
        f.Button4.PerformClick()
        Key(f, Keys.Escape)
    End Sub

    Public Shared Sub UseSlot2(f As Form1)
        Assert.Equal({"φ", "DD", "※", "（）", "I.D", "O.D", "PCD", "BCD", "t"},
                     {f.Bt1.Text, f.Bt2.Text, f.Bt3.Text, f.Bt4.Text, f.Bt5.Text, f.Bt6.Text, f.Bt7.Text, f.Bt8.Text, f.Bt9.Text})
        Assert.Equal("φ", A_DIME.My.MySettings.Default.SL_1)
        f.Bt2.PerformClick()
        Assert.Equal("RABC", f.TextBox1.Text)
        Key(f, Keys.Enter)
    End Sub
End Class
