Imports A_DIME

''' <summary>
''' The rules that the jobs rest on, tried on a Form1 that is made but not shown, so that
''' Form1_Load does not run.
''' </summary>
Public Class Rules
    <Fact>
    Public Sub ColourNumbersFollowTheHueAndShadeRule()
        Using f As New Form1
            Assert.Equal(Color.Red, f.COL(1))
            Assert.Equal(Color.FromArgb(102, 204, 204), f.COL(133))
            Assert.Equal(Color.FromArgb(102, 178, 204), f.COL(143))
            Assert.Equal(Color.FromArgb(127, 0, 63), f.COL(236))
        End Using
    End Sub

    ' With colouring on, only plain single-line text is wrapped; the file is Shift_JIS.
    <Theory>
    <InlineData(True, False, "φ10", "{\C3;φ10}")>
    <InlineData(True, False, "A;B", "A;B")>
    <InlineData(True, False, "R<>", "R<>")>
    <InlineData(True, True, "A", "A")>
    <InlineData(False, False, "A", "A")>
    Public Sub OnlyPlainSingleLineTextIsColoured(colour As Boolean, multi As Boolean, text As String, written As String)
        A_DIME.My.MySettings.Default.COL_ENABLE = colour
        A_DIME.My.MySettings.Default.SET_COL = 3
        Using f As New Form1 With {.TEMPFILE = IO.Path.GetTempFileName(), .MULTI = multi}
            f.TextBox1.Text = text
            f.KAKIKOMI()
            Assert.Equal(SJIS.GetBytes(written), IO.File.ReadAllBytes(f.TEMPFILE))
        End Using
    End Sub
End Class
