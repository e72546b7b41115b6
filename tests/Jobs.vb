Imports A_DIME

''' <summary>
''' One test for each thing the program does, each driven in a child process (see Driver): the Sub
''' that a Fact names is what the user does there, and the Fact checks what the file holds afterwards.
''' </summary>
Public Class Jobs
    ''' <summary>
    ''' The path of the assembly that holds Form1 follows MTEXTED and ends with a carriage return;
    ''' the first-start test expects this exact text on the clipboard and, after Yes, in the file.
    ''' </summary>
    Private Shared ReadOnly Command As String = "MTEXTED " & New Uri(GetType(Form1).Assembly.CodeBase).LocalPath & vbCr

    <Fact>
    Public Sub FirstStartCopiesTheCommandAndExplainsItOnYes()
        ' A .txt name instead of a.tmp gives the first start, and the file Drive writes stays
        ' empty; after Yes it holds the command only because Answer copies Form2's text into it,
        ' and after No it stays empty.
        Assert.Equal(Command, Drive(NameOf(AnswerYes), "", name:="a.txt"))
        Assert.Equal("", Drive(NameOf(AnswerNo), "", name:="a.txt"))
    End Sub

    Public Shared Sub AnswerYes(f As Form)
        Answer(f, DialogResult.Yes)
    End Sub

    Public Shared Sub AnswerNo(f As Form)
        Answer(f, DialogResult.No)
    End Sub

    ' Form2, which only Yes may open, leaves the text it shows in the file that a first start does
    ' not read, and 閉じる closes it.
    Private Shared Sub Answer(f As Form, choice As DialogResult)
        If TypeOf f Is Form2 Then
            Assert.Equal(DialogResult.Yes, choice)
            ' Drive passes the file as the child's last argument, so Last() is that file.
            IO.File.WriteAllText(Environment.GetCommandLineArgs().Last(), CType(f, Form2).TextBox1.Text, SJIS)
            CType(f, Form2).Button1.PerformClick()
        ElseIf TypeOf f IsNot Form1 Then
            Assert.Equal(Command, Clipboard.GetText())
            f.DialogResult = choice
        End If
    End Sub

    <Fact>
    Public Sub SingleLineIsWrittenBackOnEnter()
        ' The whole "ABC" is expected to be selected on opening, so SelectedText replaces all of
        ' it.
        Assert.Equal("φ12.5", Drive(NameOf(TypeAndEnter), "ABC"))
    End Sub

    Public Shared Sub TypeAndEnter(f As Form1)
        Assert.Equal("寸法編集（色無）", f.Text)
        Assert.Equal("ABC", f.TextBox1.SelectedText)
        f.TextBox1.SelectedText = "φ12.5"
        ' Key on the form rather than the text box relies on KeyPreview to reach the form's Enter
        ' handling.
        Key(f, Keys.Enter)
    End Sub

    <Fact>
    Public Sub ColouredTextIsShownWithoutItsCode()
        ' The shown text loses "{\C3;" and "}", Bt1 puts "φ" in front, and Button1 writes "φABC".
        Assert.Equal("φABC", Drive(NameOf(WrapColouredText), "{\C3;ABC}"))
        Assert.Equal("12", Drive(NameOf(DismissTheFailureAndWrite), "{\C3;"))
    End Sub

    ' A colour code with nothing after it cannot be read: a message tells so, and the form opens.
    Public Shared Sub DismissTheFailureAndWrite(f As Form)
        ' The unreadable colour code first raises a message box; OK dismisses it, and Form1 comes
        ' next.
        If TypeOf f IsNot Form1 Then
            f.DialogResult = DialogResult.OK
            Return
        End If
        CType(f, Form1).TextBox1.Text = "12"
        CType(f, Form1).Button1.PerformClick()
    End Sub

    Public Shared Sub WrapColouredText(f As Form1)
        Assert.Equal("寸法編集（色付）", f.Text)
        f.Bt1.PerformClick()
        f.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub MeasuredValueIsPutBackBy戻()
        ' The field starts as "<>"; after "12" is typed, Button2 must restore "<>" exactly.
        Assert.Equal("<>", Drive(NameOf(RestoreMeasuredValue), "<>"))
    End Sub

    Public Shared Sub RestoreMeasuredValue(f As Form1)
        Assert.Equal("寸法編集", f.Text)
        f.TextBox1.Text = "12"
        f.Button2.PerformClick()
        Key(f, Keys.Enter)
    End Sub

    <Fact>
    Public Sub SlotButtonsWrapTheBaseText()
        Assert.Equal("（<>）", Drive(NameOf(WrapWithSlots), "10"))
    End Sub

    Public Shared Sub WrapWithSlots(f As Form1)
        f.Bt4.PerformClick()
        ' Bt4 wraps the base text "10" and Bt1 then gives "φ10", not "φ（10）".
        Assert.Equal("（10）", f.TextBox1.Text)
        f.Bt1.PerformClick()
        Assert.Equal("φ10", f.TextBox1.Text)
        f.TextBox1.Text = "R<>"
        ' A KeyUp on the box, as typing raises, comes before Bt4 so that Bt4 wraps "<>" without
        ' the R, giving "（<>）".
        Key(f.TextBox1, Keys.R, "OnKeyUp")
        f.Bt4.PerformClick()
        Key(f, Keys.Enter)
    End Sub

    <Fact>
    Public Sub MultiLineTextIsEditedInABox()
        Assert.Equal("A" & vbCrLf & "BC", Drive(NameOf(EditLines), "A" & vbCrLf & "B"))
        ' An empty file also opens the multi-line editor.
        Assert.Equal("C", Drive(NameOf(EditLines), ""))
    End Sub

    Public Shared Sub EditLines(f As Form1)
        Assert.Equal("マルチテキスト編集", f.Text)
        Assert.False(f.Bt1.Visible OrElse f.Button1.Visible OrElse f.Button2.Visible OrElse f.Button12.Visible)
        Assert.True(f.Button5.Visible)
        f.Height = 400
        ' The box is expected to stay 75 pixels shorter than the form when the form is resized.
        Assert.Equal(325, f.TextBox1.Height)
        Key(f, Keys.Enter)
        ' In the box Enter must not write or close; only Button5 does.
        Assert.False(f.IsDisposed)
        f.TextBox1.AppendText("C")
        f.Button5.PerformClick()
    End Sub

    <Fact>
    Public Sub EscapeClosesWithoutWriting()
        Assert.Equal("ABC", Drive(NameOf(TypeAndEscape), "ABC"))
    End Sub

    Public Shared Sub TypeAndEscape(f As Form1)
        f.TextBox1.SelectedText = "12"
        Key(f, Keys.Escape)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SettingsAreKeptForTheNextStart()
        ' Both starts share one home, so the settings file written by the first is read by the
        ' second.
        Dim home = NewFolder()
        Assert.Equal("{\C3;ABC}", Drive(NameOf(SetSlot2AndColour), "ABC", home))
        Assert.Equal("{\C3;RABC}", Drive(NameOf(UseSlot2), "ABC", home))
    End Sub

    Public Shared Sub SetSlot2AndColour(f As Form1)
        f.Button12.PerformClick()
        Assert.Equal({"設定", "1", "φ"}, {f.Text, f.TextBox5.Text, f.TextBox2.Text})
        f.Bt2.PerformClick()
        f.TextBox2.Text = "DD"
        ' TextBox2 is the slot's label and TextBox3 the text it inserts: in the next start Bt2
        ' reads "DD" but adds "R".
        f.TextBox3.Text = "R"
        f.ComboBox1.SelectedItem = 3
        Assert.Equal(Color.Green, f.PictureBox1.BackColor)
        f.CheckBox1.Checked = True
        ' Button4 saves and returns to the editor; with colouring checked and colour 3, Enter
        ' writes "{\C3;ABC}".
        f.Button4.PerformClick()
        Assert.Equal("寸法編集", f.Text)
        Key(f, Keys.Enter)
    End Sub

    Public Shared Sub UseSlot2(f As Form1)
        Assert.Equal({"φ", "DD", "※", "（）", "I.D", "O.D", "PCD", "BCD", "t"},
                     {f.Bt1.Text, f.Bt2.Text, f.Bt3.Text, f.Bt4.Text, f.Bt5.Text, f.Bt6.Text, f.Bt7.Text, f.Bt8.Text, f.Bt9.Text})
        ' Slot 1 must keep its default after slot 2 is changed.
        Assert.Equal("φ", A_DIME.My.MySettings.Default.SL_1)
        f.Bt2.PerformClick()
        Key(f, Keys.Enter)
    End Sub

    <Fact>
    Public Sub HelpWithoutItsFileDoesNothing()
        Assert.Equal("ABC", Drive(NameOf(AskForHelp), "ABC"))
    End Sub

    Public Shared Sub AskForHelp(f As Form1)
        f.Button12.PerformClick()
        ' With no help file, Button3 must leave the settings form open and unchanged.
        f.Button3.PerformClick()
        Assert.Equal("設定", f.Text)
        Key(f, Keys.Escape)
    End Sub
End Class
