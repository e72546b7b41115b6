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
End Class
