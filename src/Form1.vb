' Edits the text of a temporary file passed as the last command-line argument, then writes the
' result back to the same file. Form1_Load reads the file as Shift_JIS and picks a mode.
' Multi-line or empty text opens a resizable multi-line editor. A single line opens a compact
' editor whose title depends on whether the text holds "<>" or a ";"-separated color code. Nine
' preset buttons wrap the working text S between a stored prefix and suffix; a settings mode,
' entered by Button12 and left by Button4, edits those presets and a default color kept in
' My.Settings. KAKIKOMI is the one write path, and MULTI and the window title act as the shared
' mode flags the handlers test.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' True while TextBox1 is multi-line and also during settings mode; when True, Enter does not
    ''' save, KAKIKOMI adds no color wrapper and Form1_Resize stretches TextBox1.
    ''' </summary>
    Public MULTI As Boolean = False 'マルチラインテキスト
    ''' <summary>
    ''' Path taken from the command line in Form1_Load; the same file is read at start and
    ''' overwritten by KAKIKOMI.
    ''' </summary>
    Public TEMPFILE As String 'テンポラリファイル
    ''' <summary>
    ''' Working copy of the text that the preset buttons wrap. It is refreshed at load, on each key
    ''' release in TextBox1 and by Button2, but not when a preset button changes TextBox1, so
    ''' pressing two presets in a row wraps the same base text instead of nesting one inside the
    ''' other.
    ''' </summary>
    Private S As String = ""
    ''' <summary>
    ''' Window height remembered on entering settings mode so that Button4 can restore it on
    ''' leaving.
    ''' </summary>
    Private formH As Integer

    ''' <summary>
    ''' Maps a color number to a Color through a fixed table. Numbers 1 to 9 give named colors. From
    ''' 10 to 249, the tens part (10, 20, up to 240) steps around the hue circle from red through
    ''' yellow, green, cyan, blue and magenta back toward red. The last digit picks a brightness
    ''' level: 0 and 1 reach 255, 2 and 3 reach 204, 4 and 5 reach 152, 6 and 7 reach 127, 8 and 9
    ''' reach 76. A number with no case, such as 0 or 250 to 255, leaves the result at Color.Empty.
    ''' </summary>
    Public Function COL(NUM As Integer) As System.Drawing.Color
        Select Case NUM
            Case 1
                COL = Color.Red
            Case 2
                COL = Color.Yellow
            Case 3
                COL = Color.Green
            Case 4
                COL = Color.Cyan
            Case 5
                COL = Color.Blue
            Case 6
                COL = Color.Magenta
            Case 7
                COL = Color.White
            Case 8
                COL = Color.DarkGray
            Case 9
                COL = Color.Gray
            Case 10
                ' Even last digits are saturated, with one or two channels at the level and the
                ' rest at zero or a fraction of it; for example, 30 is (255,127,0).
                COL = Color.FromArgb(255, 0, 0)
            Case 20
                COL = Color.FromArgb(255, 63, 0)
            Case 30
                COL = Color.FromArgb(255, 127, 0)
            Case 40
                COL = Color.FromArgb(255, 191, 0)
            Case 50
                COL = Color.FromArgb(255, 255, 0)
            Case 60
                COL = Color.FromArgb(191, 255, 0)
            Case 70
                COL = Color.FromArgb(127, 255, 0)
            Case 80
                COL = Color.FromArgb(63, 255, 0)
            Case 90
                COL = Color.FromArgb(0, 255, 0)
            Case 100
                COL = Color.FromArgb(0, 255, 63)
            Case 110
                COL = Color.FromArgb(0, 255, 127)
            Case 120
                COL = Color.FromArgb(0, 255, 191)
            Case 130
                COL = Color.FromArgb(0, 255, 255)
            Case 140
                COL = Color.FromArgb(0, 191, 255)
            Case 150
                COL = Color.FromArgb(0, 127, 255)
            Case 160
                COL = Color.FromArgb(0, 63, 255)
            Case 170
                COL = Color.FromArgb(0, 0, 255)
            Case 180
                COL = Color.FromArgb(63, 0, 255)
            Case 190
                COL = Color.FromArgb(127, 0, 255)
            Case 200
                COL = Color.FromArgb(191, 0, 255)
            Case 210
                COL = Color.FromArgb(255, 0, 255)
            Case 220
                COL = Color.FromArgb(255, 0, 191)
            Case 230
                COL = Color.FromArgb(255, 0, 127)
            Case 240
                COL = Color.FromArgb(255, 0, 63)
            ' Odd last digits mix the even neighbour halfway toward a gray at the row's level. For
            ' example, 31 takes 30's (255,127,0) halfway toward (255,255,255), giving
            ' (255,191,127).
            Case 11
                COL = Color.FromArgb(255, 127, 127)
            Case 21
                COL = Color.FromArgb(255, 159, 127)
            Case 31
                COL = Color.FromArgb(255, 191, 127)
            Case 41
                COL = Color.FromArgb(255, 223, 127)
            Case 51
                COL = Color.FromArgb(255, 255, 127)
            Case 61
                COL = Color.FromArgb(223, 255, 127)
            Case 71
                COL = Color.FromArgb(191, 255, 127)
            Case 81
                COL = Color.FromArgb(159, 255, 127)
            Case 91
                COL = Color.FromArgb(127, 255, 127)
            Case 101
                COL = Color.FromArgb(127, 255, 159)
            Case 111
                COL = Color.FromArgb(127, 255, 191)
            Case 121
                COL = Color.FromArgb(127, 255, 223)
            Case 131
                COL = Color.FromArgb(127, 255, 255)
            Case 141
                COL = Color.FromArgb(127, 223, 255)
            Case 151
                COL = Color.FromArgb(127, 191, 255)
            Case 161
                COL = Color.FromArgb(127, 159, 255)
            Case 171
                COL = Color.FromArgb(127, 127, 255)
            Case 181
                COL = Color.FromArgb(159, 127, 255)
            Case 191
                COL = Color.FromArgb(191, 127, 255)
            Case 201
                COL = Color.FromArgb(223, 127, 255)
            Case 211
                COL = Color.FromArgb(255, 127, 255)
            Case 221
                COL = Color.FromArgb(255, 127, 223)
            Case 231
                COL = Color.FromArgb(255, 127, 191)
            Case 241
                COL = Color.FromArgb(255, 127, 159)
            Case 12
                COL = Color.FromArgb(204, 0, 0)
            Case 22
                COL = Color.FromArgb(204, 51, 0)
            Case 32
                COL = Color.FromArgb(204, 102, 0)
            Case 42
                COL = Color.FromArgb(204, 153, 0)
            Case 52
                COL = Color.FromArgb(204, 204, 0)
            Case 62
                COL = Color.FromArgb(153, 204, 0)
            Case 72
                COL = Color.FromArgb(102, 204, 0)
            Case 82
                COL = Color.FromArgb(51, 204, 0)
            Case 92
                COL = Color.FromArgb(0, 204, 0)
            Case 102
                COL = Color.FromArgb(0, 204, 51)
            Case 112
                COL = Color.FromArgb(0, 204, 102)
            Case 122
                COL = Color.FromArgb(0, 204, 153)
            Case 132
                COL = Color.FromArgb(0, 204, 204)
            Case 142
                COL = Color.FromArgb(0, 153, 204)
            Case 152
                COL = Color.FromArgb(0, 102, 204)
            Case 162
                COL = Color.FromArgb(0, 51, 204)
            Case 172
                COL = Color.FromArgb(0, 0, 204)
            Case 182
                COL = Color.FromArgb(51, 0, 204)
            Case 192
                COL = Color.FromArgb(102, 0, 204)
            Case 202
                COL = Color.FromArgb(153, 0, 204)
            Case 212
                COL = Color.FromArgb(204, 0, 204)
            Case 222
                COL = Color.FromArgb(204, 0, 153)
            Case 232
                COL = Color.FromArgb(204, 0, 102)
            Case 242
                COL = Color.FromArgb(204, 0, 51)
            ' 23 follows the same rule at level 204: 22 is (204,51,0), and the midpoints toward
            ' (204,204,204) round down to (204,127,102).
            Case 13
                COL = Color.FromArgb(204, 102, 102)
            Case 23
                COL = Color.FromArgb(204, 127, 102)
            Case 33
                COL = Color.FromArgb(204, 153, 102)
            Case 43
                COL = Color.FromArgb(204, 178, 102)
            Case 53
                COL = Color.FromArgb(204, 204, 102)
            Case 63
                COL = Color.FromArgb(178, 204, 102)
            Case 73
                COL = Color.FromArgb(153, 204, 102)
            Case 83
                COL = Color.FromArgb(127, 204, 102)
            Case 93
                COL = Color.FromArgb(102, 204, 102)
            Case 103
                COL = Color.FromArgb(102, 204, 127)
            Case 113
                COL = Color.FromArgb(102, 204, 153)
            Case 123
                COL = Color.FromArgb(102, 204, 178)
            Case 133
                COL = Color.FromArgb(102, 204, 204)
            Case 143
                COL = Color.FromArgb(102, 178, 204)
            Case 153
                COL = Color.FromArgb(102, 153, 204)
            Case 163
                COL = Color.FromArgb(102, 127, 204)
            Case 173
                COL = Color.FromArgb(102, 102, 204)
            Case 183
                COL = Color.FromArgb(127, 102, 204)
            Case 193
                COL = Color.FromArgb(153, 102, 204)
            Case 203
                COL = Color.FromArgb(178, 102, 204)
            Case 213
                COL = Color.FromArgb(204, 102, 204)
            Case 223
                COL = Color.FromArgb(204, 102, 178)
            Case 233
                COL = Color.FromArgb(204, 102, 153)
            Case 243
                COL = Color.FromArgb(204, 102, 127)
            Case 14
                COL = Color.FromArgb(152, 0, 0)
            Case 24
                COL = Color.FromArgb(152, 38, 0)
            Case 34
                COL = Color.FromArgb(152, 76, 0)
            Case 44
                COL = Color.FromArgb(152, 114, 0)
            Case 54
                COL = Color.FromArgb(152, 152, 0)
            Case 64
                COL = Color.FromArgb(114, 152, 0)
            Case 74
                COL = Color.FromArgb(76, 152, 0)
            Case 84
                COL = Color.FromArgb(38, 152, 0)
            Case 94
                COL = Color.FromArgb(0, 152, 0)
            Case 104
                COL = Color.FromArgb(0, 152, 38)
            Case 114
                COL = Color.FromArgb(0, 152, 76)
            Case 124
                COL = Color.FromArgb(0, 152, 114)
            Case 134
                COL = Color.FromArgb(0, 152, 152)
            Case 144
                COL = Color.FromArgb(0, 114, 152)
            Case 154
                COL = Color.FromArgb(0, 76, 152)
            Case 164
                COL = Color.FromArgb(0, 38, 152)
            Case 174
                COL = Color.FromArgb(0, 0, 152)
            Case 184
                COL = Color.FromArgb(38, 0, 152)
            Case 194
                COL = Color.FromArgb(76, 0, 152)
            Case 204
                COL = Color.FromArgb(114, 0, 152)
            Case 214
                COL = Color.FromArgb(152, 0, 152)
            Case 224
                COL = Color.FromArgb(152, 0, 114)
            Case 234
                COL = Color.FromArgb(152, 0, 76)
            Case 244
                COL = Color.FromArgb(152, 0, 38)
            Case 15
                COL = Color.FromArgb(152, 76, 76)
            Case 25
                COL = Color.FromArgb(152, 95, 76)
            Case 35
                COL = Color.FromArgb(152, 114, 76)
            Case 45
                COL = Color.FromArgb(152, 133, 76)
            Case 55
                COL = Color.FromArgb(152, 152, 76)
            Case 65
                COL = Color.FromArgb(133, 152, 76)
            Case 75
                COL = Color.FromArgb(114, 152, 76)
            Case 85
                COL = Color.FromArgb(95, 152, 76)
            Case 95
                COL = Color.FromArgb(76, 152, 76)
            Case 105
                COL = Color.FromArgb(76, 152, 95)
            Case 115
                COL = Color.FromArgb(76, 152, 114)
            Case 125
                COL = Color.FromArgb(76, 152, 133)
            Case 135
                COL = Color.FromArgb(76, 152, 152)
            Case 145
                COL = Color.FromArgb(76, 133, 152)
            Case 155
                COL = Color.FromArgb(76, 114, 152)
            Case 165
                COL = Color.FromArgb(76, 95, 152)
            Case 175
                COL = Color.FromArgb(76, 76, 152)
            Case 185
                COL = Color.FromArgb(95, 76, 152)
            Case 195
                COL = Color.FromArgb(114, 76, 152)
            Case 205
                COL = Color.FromArgb(133, 76, 152)
            Case 215
                COL = Color.FromArgb(152, 76, 152)
            Case 225
                COL = Color.FromArgb(152, 76, 133)
            Case 235
                COL = Color.FromArgb(152, 76, 114)
            Case 245
                COL = Color.FromArgb(152, 76, 95)
            Case 16
                COL = Color.FromArgb(127, 0, 0)
            Case 26
                COL = Color.FromArgb(127, 31, 0)
            Case 36
                COL = Color.FromArgb(127, 63, 0)
            Case 46
                COL = Color.FromArgb(127, 95, 0)
            Case 56
                COL = Color.FromArgb(127, 127, 0)
            Case 66
                COL = Color.FromArgb(95, 127, 0)
            Case 76
                COL = Color.FromArgb(63, 127, 0)
            Case 86
                COL = Color.FromArgb(31, 127, 0)
            Case 96
                COL = Color.FromArgb(0, 127, 0)
            Case 106
                COL = Color.FromArgb(0, 127, 31)
            Case 116
                COL = Color.FromArgb(0, 127, 63)
            Case 126
                COL = Color.FromArgb(0, 127, 95)
            Case 136
                COL = Color.FromArgb(0, 127, 127)
            Case 146
                COL = Color.FromArgb(0, 95, 127)
            Case 156
                COL = Color.FromArgb(0, 63, 127)
            Case 166
                COL = Color.FromArgb(0, 31, 127)
            Case 176
                COL = Color.FromArgb(0, 0, 127)
            Case 186
                COL = Color.FromArgb(31, 0, 127)
            Case 196
                COL = Color.FromArgb(63, 0, 127)
            Case 206
                COL = Color.FromArgb(95, 0, 127)
            Case 216
                COL = Color.FromArgb(127, 0, 127)
            Case 226
                COL = Color.FromArgb(127, 0, 95)
            Case 236
                COL = Color.FromArgb(127, 0, 63)
            Case 246
                COL = Color.FromArgb(127, 0, 31)
            Case 17
                COL = Color.FromArgb(127, 63, 63)
            Case 27
                COL = Color.FromArgb(127, 79, 63)
            Case 37
                COL = Color.FromArgb(127, 95, 63)
            Case 47
                COL = Color.FromArgb(127, 111, 63)
            Case 57
                COL = Color.FromArgb(127, 127, 63)
            Case 67
                COL = Color.FromArgb(111, 127, 63)
            Case 77
                COL = Color.FromArgb(95, 127, 63)
            Case 87
                COL = Color.FromArgb(79, 127, 63)
            Case 97
                COL = Color.FromArgb(63, 127, 63)
            Case 107
                COL = Color.FromArgb(63, 127, 79)
            Case 117
                COL = Color.FromArgb(63, 127, 95)
            Case 127
                COL = Color.FromArgb(63, 127, 111)
            Case 137
                COL = Color.FromArgb(63, 127, 127)
            Case 147
                COL = Color.FromArgb(63, 111, 127)
            Case 157
                COL = Color.FromArgb(63, 95, 127)
            Case 167
                COL = Color.FromArgb(63, 79, 127)
            Case 177
                COL = Color.FromArgb(63, 63, 127)
            Case 187
                COL = Color.FromArgb(79, 63, 127)
            Case 197
                COL = Color.FromArgb(95, 63, 127)
            Case 207
                COL = Color.FromArgb(111, 63, 127)
            Case 217
                COL = Color.FromArgb(127, 63, 127)
            Case 227
                COL = Color.FromArgb(127, 63, 111)
            Case 237
                COL = Color.FromArgb(127, 63, 95)
            Case 247
                COL = Color.FromArgb(127, 63, 79)
            Case 18
                COL = Color.FromArgb(76, 0, 0)
            Case 28
                COL = Color.FromArgb(76, 19, 0)
            Case 38
                COL = Color.FromArgb(76, 38, 0)
            Case 48
                COL = Color.FromArgb(76, 57, 0)
            Case 58
                COL = Color.FromArgb(76, 76, 0)
            Case 68
                COL = Color.FromArgb(57, 76, 0)
            Case 78
                COL = Color.FromArgb(38, 76, 0)
            Case 88
                COL = Color.FromArgb(19, 76, 0)
            Case 98
                COL = Color.FromArgb(0, 76, 0)
            Case 108
                COL = Color.FromArgb(0, 76, 19)
            Case 118
                COL = Color.FromArgb(0, 76, 38)
            Case 128
                COL = Color.FromArgb(0, 76, 57)
            Case 138
                COL = Color.FromArgb(0, 76, 76)
            Case 148
                COL = Color.FromArgb(0, 57, 76)
            Case 158
                COL = Color.FromArgb(0, 38, 76)
            Case 168
                COL = Color.FromArgb(0, 19, 76)
            Case 178
                COL = Color.FromArgb(0, 0, 76)
            Case 188
                COL = Color.FromArgb(19, 0, 76)
            Case 198
                COL = Color.FromArgb(38, 0, 76)
            Case 208
                COL = Color.FromArgb(57, 0, 76)
            Case 218
                COL = Color.FromArgb(76, 0, 76)
            Case 228
                COL = Color.FromArgb(76, 0, 57)
            Case 238
                COL = Color.FromArgb(76, 0, 38)
            Case 248
                COL = Color.FromArgb(76, 0, 19)
            Case 19
                COL = Color.FromArgb(76, 38, 38)
            Case 29
                COL = Color.FromArgb(76, 47, 38)
            Case 39
                COL = Color.FromArgb(76, 57, 38)
            Case 49
                COL = Color.FromArgb(76, 66, 38)
            Case 59
                COL = Color.FromArgb(76, 76, 38)
            Case 69
                COL = Color.FromArgb(66, 76, 38)
            Case 79
                COL = Color.FromArgb(57, 76, 38)
            Case 89
                COL = Color.FromArgb(47, 76, 38)
            Case 99
                COL = Color.FromArgb(38, 76, 38)
            Case 109
                COL = Color.FromArgb(38, 76, 47)
            Case 119
                COL = Color.FromArgb(38, 76, 57)
            Case 129
                COL = Color.FromArgb(38, 76, 66)
            Case 139
                COL = Color.FromArgb(38, 76, 76)
            Case 149
                COL = Color.FromArgb(38, 66, 76)
            Case 159
                COL = Color.FromArgb(38, 57, 76)
            Case 169
                COL = Color.FromArgb(38, 47, 76)
            Case 179
                COL = Color.FromArgb(38, 38, 76)
            Case 189
                COL = Color.FromArgb(47, 38, 76)
            Case 199
                COL = Color.FromArgb(57, 38, 76)
            Case 209
                COL = Color.FromArgb(66, 38, 76)
            Case 219
                COL = Color.FromArgb(76, 38, 76)
            Case 229
                COL = Color.FromArgb(76, 38, 66)
            Case 239
                COL = Color.FromArgb(76, 38, 57)
            Case 249
                COL = Color.FromArgb(76, 38, 47)
        End Select
    End Function

    ''' <summary>
    ''' Returns the text starting just after the backslash of the first "\C" up to, but not
    ''' including, the next ";" after it. For "{\C3;ABC}", st is 2 and e is 5; st then becomes 3,
    ''' and Mid returns the two characters "C3".
    ''' </summary>
    Public Function ExtractionStrings(rngValue As String) As String
        Dim st As Integer
        Dim e As Integer
        ' InStr positions are 1-based and 0 means not found; with no "\C", st + 1 is 1, the search
        ' below covers the whole string, and the test then fails on st.
        st = InStr(rngValue, "\C")
        e = InStr(st + 1, rngValue, ";")
        If (st <> 0 And e <> 0) Then
            st = st + 1
            ExtractionStrings = Mid(rngValue, st, e - st)
        Else
            ' Missing "\C" or missing ";" after it gives an empty string.
            ExtractionStrings = ""
        End If
    End Function

    ''' <summary>
    ''' Gives TextBox1 focus and puts the caret after the last character with nothing selected, so
    ''' typing appends instead of replacing the text that Form1_Load selected.
    ''' </summary>
    Public Sub FOCUS_SET()
        TextBox1.Focus()
        TextBox1.SelectionStart = TextBox1.TextLength
        TextBox1.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Switches the window to the multi-line editor. TextBox1 docks to the top, and the settings
    ''' controls, preset buttons and single-line buttons are hidden. Button5 is not hidden here,
    ''' unlike on the single-line path, and it is the way to save because Enter now inserts new
    ''' lines.
    ''' </summary>
    Public Sub set_multi()
        TextBox1.Multiline = True
        TextBox1.Dock = DockStyle.Top
        Setof()
        Bt1.Visible = False
        Bt2.Visible = False
        Bt3.Visible = False
        Bt4.Visible = False
        Bt5.Visible = False
        Bt6.Visible = False
        Bt7.Visible = False
        Bt8.Visible = False
        Bt9.Visible = False
        Button2.Visible = False
        Button12.Visible = False
        Button1.Visible = False
        Me.Text = "マルチテキスト編集"
        ' The Height change raises Resize, which sizes TextBox1 only because Form1_Load sets MULTI
        ' to True before calling here.
        Me.Height = 300
        Me.MinimumSize = New System.Drawing.Size(300, 200)
    End Sub

    ''' <summary>
    ''' Loads only the nine preset captions from SS_1 to SS_9; each preset's prefix and suffix are
    ''' read from settings at the moment its button is clicked.
    ''' </summary>
    Public Sub get_STRINGS()
        Bt1.Text = My.Settings.SS_1
        Bt2.Text = My.Settings.SS_2
        Bt3.Text = My.Settings.SS_3
        Bt4.Text = My.Settings.SS_4
        Bt5.Text = My.Settings.SS_5
        Bt6.Text = My.Settings.SS_6
        Bt7.Text = My.Settings.SS_7
        Bt8.Text = My.Settings.SS_8
        Bt9.Text = My.Settings.SS_9
    End Sub

    ''' <summary>
    ''' Writes TextBox1 to TEMPFILE and closes the form. A color wrapper is added only for
    ''' single-line text when coloring is enabled and the text has neither "&lt;&gt;" nor ";".
    ''' </summary>
    Public Sub KAKIKOMI()
        Try
            ' Overwrites TEMPFILE (append is False) in Shift_JIS, the same encoding Form1_Load
            ' reads with, so the characters survive the round trip.
            Dim sw As New System.IO.StreamWriter(TEMPFILE, False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Text holding the "<>" placeholder is written unchanged in every mode, before the
            ' color setting is even checked.
            If 0 <= TextBox1.Text.IndexOf("<>") Then
                sw.Write(TextBox1.Text)
                sw.Close()
                GoTo a
            End If
            If MULTI = False Then
                If My.Settings.COL_ENABLE = True Then
                    ' Any ";" in the text is taken as a color code already present, so the text is
                    ' written as it stands.
                    If 0 <= TextBox1.Text.IndexOf(";") Then
                        sw.Write(TextBox1.Text)
                        sw.Close()
                        GoTo a
                    Else
                        ' With SET_COL 3 and text ABC, the file receives {\C3;ABC}, the same shape
                        ' that Form1_Load strips back to ABC.
                        sw.Write("{\C" & My.Settings.SET_COL & ";" & Me.TextBox1.Text & "}")
                        sw.Close()
                        GoTo a
                    End If
                Else
                    sw.Write(TextBox1.Text)
                    sw.Close()
                    GoTo a
                End If
            Else
                sw.Write(TextBox1.Text)
                sw.Close()
                GoTo a
            End If
a:
            ' Every branch closes the writer and jumps here, so the form closes only after a write
            ' that raised no exception.
            Me.Close()
        Catch ex As Exception
            ' The form stays open, so the text is not lost and can be written again.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter saves and closes only in single-line mode; in multi-line or settings mode MULTI is
    ''' True and Enter stays in the text. Escape closes in every mode without writing, leaving
    ''' TEMPFILE as it was.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If MULTI = False Then
            If e.KeyCode = Keys.Enter Then
                KAKIKOMI()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the settings controls: the slot editors TextBox2 to TextBox5, the color number combo
    ''' box with its PictureBox1 preview, the coloring checkbox, Button4 to leave and Button3 for
    ''' help.
    ''' </summary>
    Public Sub seton()
        Label6.Visible = True
        Label5.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label1.Visible = True
        TextBox2.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        TextBox5.Visible = True
        Button4.Visible = True
        Button3.Visible = True
        ComboBox1.Visible = True
        PictureBox1.Visible = True
        CheckBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the same controls that seton shows. It is called from set_multi, from the single-line
    ''' load path and from Button4, so both editing modes run with the settings hidden.
    ''' </summary>
    Public Sub Setof()
        Label6.Visible = False
        Label5.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        TextBox5.Visible = False
        Button4.Visible = False
        Button3.Visible = False
        ComboBox1.Visible = False
        PictureBox1.Visible = False
        CheckBox1.Visible = False
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Do...Loop While runs the body before testing, so exactly the Integers 1 to 255 are
        ' added; they are stored as numbers so the item can match the stored SET_COL.
        Dim c As Integer = 1
        Do
            ComboBox1.Items.Add(c)
            c += 1
        Loop While c <= 255

        Call get_STRINGS()
        CheckBox1.Checked = My.Settings.COL_ENABLE
        ComboBox1.SelectedItem = My.Settings.SET_COL
        ' The preview goes through COL, so a stored number of 250 or more shows Color.Empty here.
        PictureBox1.BackColor = Me.COL(My.Settings.SET_COL)
        Try
            Dim filePath As String = ""
            ' GetCommandLineArgs starts with the program's own path, so filePath ends as the last
            ' argument. With no argument it is the program path itself, which then fails the tmp
            ' test below.
            For Each arg As String In System.Environment.GetCommandLineArgs()
                filePath = arg
            Next
            ' Only the last three characters are compared, and case counts. A path shorter than
            ' three characters makes Substring throw, which the Catch reports in a message box.
            If filePath.Substring(filePath.Length - 3) <> "tmp" Then
                '起動方法不正
                Dim MYPATH As String = System.Reflection.Assembly.GetExecutingAssembly.Location
                ' Puts the text MTEXTED, this executable's full path and a carriage return on the
                ' clipboard; the message box below reads it back from the clipboard to display it.
                Clipboard.SetText("MTEXTED " & MYPATH & vbCr)
                Dim res As System.Windows.Forms.DialogResult = _
                    MessageBox.Show("AutoCADを起動し、A-DIMEを登録する必要があります。" & vbCr & vbCr & _
                                    Clipboard.GetText & vbCr & vbCr & _
                                    "↑の情報がクリップボード上にあります。このままAutoCADのコマンドラインにペーストすると登録が完了します。" & vbCr & vbCr & _
                                    "詳しい説明が必要でしたら、以下「はい」で説明を表示して下さい。" & vbCr & _
                                    "「はい」＝説明表示　「いいえ」" & "表示せず終了", _
                                    "A-DIME", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Warning, _
                                    MessageBoxDefaultButton.Button1)
                If res = System.Windows.Forms.DialogResult.Yes Then
                    '「はい」が選択された時
                    Dim f2 As New Form2
                    ' Yes shows Form2 modally first; both answers end in Application.Exit, so the
                    ' editor is shown only for a path ending in tmp.
                    f2.ShowDialog(Me)
                    f2.Dispose()
                    Application.Exit()
                ElseIf res = System.Windows.Forms.DialogResult.No Then
                    '「いいえ」が選択された時
                    Application.Exit()
                End If
            Else
                'OK
                TEMPFILE = filePath
                ' Reads the whole file at once; S then becomes the base text for the preset
                ' buttons.
                Dim sr As New System.IO.StreamReader(TEMPFILE, System.Text.Encoding.GetEncoding("shift_jis"))
                S = sr.ReadToEnd()
                sr.Close()
                ' Multi-line mode is chosen when the text contains a CRLF pair (Split returns more
                ' than one part) or the file is empty; a lone LF does not count as a line break
                ' here. MULTI is set before set_multi so that the height change inside it resizes
                ' TextBox1.
                If Split(S, vbCrLf).Length <> 1 OrElse S.Length = 0 Then
                    MULTI = True
                    Call set_multi()
                    TextBox1.Text = S
                Else
                    ' Single-line path: the mouse pointer moves to the client point 70,50, and the
                    ' height shrinks before AutoSize is switched on below.
                    Cursor.Position = Me.PointToScreen(New Point(70, 50))
                    Me.Height = 100
                    If 0 <= S.IndexOf("<>") Then
                        Me.Text = "寸法編集"
                        TextBox1.Text = S
                    Else
                        If 0 <= S.IndexOf(";") Then
                            Me.Text = "寸法編集（色付）"
                            ' Strips the color wrapper by keeping everything after the first ";"
                            ' and dropping the last character. For {\C3;ABC}, IndexOf gives 4 and
                            ' Length is 9, so Substring(5, 3) is ABC. S takes the bare text so
                            ' presets wrap it without the code.
                            TextBox1.Text = S.Substring(S.IndexOf(";") + 1, S.Length - S.IndexOf(";") - 2)
                            S = TextBox1.Text
                        Else
                            Me.Text = "寸法編集（色無）"
                            TextBox1.Text = S
                        End If
                    End If
                    ' Button5 is hidden here, leaving Enter and Button1 as the save paths in
                    ' single-line mode.
                    Call Setof()
                    Button5.Visible = False
                    Me.AutoSize = True
                    ' The loaded text starts fully selected so typing replaces it; any preset
                    ' click later moves the caret to the end through FOCUS_SET.
                    TextBox1.SelectAll()

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without the normal form closing events.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs)
        End
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Saves and closes through the same path as Enter.
        Call KAKIKOMI()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Setting both TextBox1 and S to "<>" makes later preset clicks produce prefix, <> and
        ' suffix, and KAKIKOMI writes such text without a color wrapper.
        Me.TextBox1.Text = "<>"
        S = TextBox1.Text
        Call FOCUS_SET()
    End Sub

    Private Sub SETButtons_Click(sender As System.Object, e As System.EventArgs)
        If Me.Text = "設定" Then

        End If
    End Sub

    ''' <summary>
    ''' Enters settings mode. Save, placeholder and settings buttons are disabled until Button4
    ''' enables them again.
    ''' </summary>
    Private Sub Button12_Click_1(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        formH = Me.Height
        ' This title is the flag the Bt handlers test to edit a slot instead of wrapping text;
        ' Button4 replaces it.
        Me.Text = "設定"
        Button12.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        ' MULTI True stops Enter from saving while settings are edited; Button4 sets it back to
        ' False.
        MULTI = True
        Me.seton()
        ' Selecting slot 1 loads its caption, prefix and suffix into the editors and highlights
        ' Bt1.
        Bt1.PerformClick()
        Me.AutoSize = True
    End Sub

    ''' <summary>
    ''' TextBox5 holds the slot number 1 to 9 set by the last preset click, and any other value
    ''' matches no case. The new caption goes to the button, its tooltip and My.Settings in memory;
    ''' it reaches disk only when Button4 calls Save.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        Select Case Me.TextBox5.Text
            Case "1"
                Bt1.Text = Me.TextBox2.Text
                My.Settings.SS_1 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt1, Bt1.Text)
            Case "2"
                Bt2.Text = Me.TextBox2.Text
                My.Settings.SS_2 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt2, Bt2.Text)
            Case "3"
                Bt3.Text = Me.TextBox2.Text
                My.Settings.SS_3 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt3, Bt3.Text)
            Case "4"
                Bt4.Text = Me.TextBox2.Text
                My.Settings.SS_4 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt4, Bt4.Text)
            Case "5"
                Bt5.Text = Me.TextBox2.Text
                My.Settings.SS_5 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt5, Bt5.Text)
            Case "6"
                Bt6.Text = Me.TextBox2.Text
                My.Settings.SS_6 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt6, Bt6.Text)
            Case "7"
                Bt7.Text = Me.TextBox2.Text
                My.Settings.SS_7 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt7, Bt7.Text)
            Case "8"
                Bt8.Text = Me.TextBox2.Text
                My.Settings.SS_8 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt8, Bt8.Text)
            Case "9"
                Bt9.Text = Me.TextBox2.Text
                My.Settings.SS_9 = Me.TextBox2.Text
                Me.ToolTip1.SetToolTip(Bt9, Bt9.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Stores the prefix of the selected slot; outside settings mode it is placed before S when
    ''' that preset is clicked.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3.TextChanged
        Select Case Me.TextBox5.Text
            Case "1"
                My.Settings.SL_1 = Me.TextBox3.Text
            Case "2"
                My.Settings.SL_2 = Me.TextBox3.Text
            Case "3"
                My.Settings.SL_3 = Me.TextBox3.Text
            Case "4"
                My.Settings.SL_4 = Me.TextBox3.Text
            Case "5"
                My.Settings.SL_5 = Me.TextBox3.Text
            Case "6"
                My.Settings.SL_6 = Me.TextBox3.Text
            Case "7"
                My.Settings.SL_7 = Me.TextBox3.Text
            Case "8"
                My.Settings.SL_8 = Me.TextBox3.Text
            Case "9"
                My.Settings.SL_9 = Me.TextBox3.Text
        End Select
    End Sub

    ''' <summary>
    ''' Stores the suffix of the selected slot; outside settings mode it is placed after S when that
    ''' preset is clicked.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox4.TextChanged
        Select Case Me.TextBox5.Text
            Case "1"
                My.Settings.SR_1 = Me.TextBox4.Text
            Case "2"
                My.Settings.SR_2 = Me.TextBox4.Text
            Case "3"
                My.Settings.SR_3 = Me.TextBox4.Text
            Case "4"
                My.Settings.SR_4 = Me.TextBox4.Text
            Case "5"
                My.Settings.SR_5 = Me.TextBox4.Text
            Case "6"
                My.Settings.SR_6 = Me.TextBox4.Text
            Case "7"
                My.Settings.SR_7 = Me.TextBox4.Text
            Case "8"
                My.Settings.SR_8 = Me.TextBox4.Text
            Case "9"
                My.Settings.SR_9 = Me.TextBox4.Text
        End Select
    End Sub

    ''' <summary>
    ''' Clears the LightSalmon highlight from all nine presets before one is marked, and again when
    ''' settings mode ends.
    ''' </summary>
    Public Sub BUTTON_COLOR_RESET()
        Bt1.BackColor = SystemColors.Control
        Bt2.BackColor = SystemColors.Control
        Bt3.BackColor = SystemColors.Control
        Bt4.BackColor = SystemColors.Control
        Bt5.BackColor = SystemColors.Control
        Bt6.BackColor = SystemColors.Control
        Bt7.BackColor = SystemColors.Control
        Bt8.BackColor = SystemColors.Control
        Bt9.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' TextBox5 is set first, so the TextChanged handlers fired by loading TextBox3, TextBox4 and
    ''' TextBox2 write slot 1's own values back to slot 1, not to the slot selected before. Outside
    ''' settings mode the prefix and suffix wrap S: with SL_1 "(" and SR_1 ")", S "100" gives
    ''' "(100)", and an S holding "&lt;&gt;" gives "(&lt;&gt;)", dropping any other text in S.
    ''' </summary>
    Private Sub Bt1_Click(sender As System.Object, e As System.EventArgs) Handles Bt1.Click
        Me.TextBox5.Text = "1"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_1
            Me.TextBox4.Text = My.Settings.SR_1
            Me.TextBox2.Text = Bt1.Text
            Call BUTTON_COLOR_RESET()
            Bt1.BackColor = Color.LightSalmon
        Else
            ' S is tested, not TextBox1, so the result depends on the text last typed or loaded,
            ' not on a previous preset's output.
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_1 & "<>" & My.Settings.SR_1
            Else
                Me.TextBox1.Text = My.Settings.SL_1 & S & My.Settings.SR_1
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 2, using SL_2, SR_2 and Bt2's caption.
    ''' </summary>
    Private Sub Bt2_Click(sender As System.Object, e As System.EventArgs) Handles Bt2.Click
        Me.TextBox5.Text = "2"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_2
            Me.TextBox4.Text = My.Settings.SR_2
            Me.TextBox2.Text = Bt2.Text
            Call BUTTON_COLOR_RESET()
            Bt2.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_2 & "<>" & My.Settings.SR_2
            Else
                Me.TextBox1.Text = My.Settings.SL_2 & S & My.Settings.SR_2
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 3, using SL_3, SR_3 and Bt3's caption.
    ''' </summary>
    Private Sub Bt3_Click(sender As System.Object, e As System.EventArgs) Handles Bt3.Click
        Me.TextBox5.Text = "3"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_3
            Me.TextBox4.Text = My.Settings.SR_3
            Me.TextBox2.Text = Bt3.Text
            Call BUTTON_COLOR_RESET()
            Bt3.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_3 & "<>" & My.Settings.SR_3
            Else
                Me.TextBox1.Text = My.Settings.SL_3 & S & My.Settings.SR_3
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 4, using SL_4, SR_4 and Bt4's caption.
    ''' </summary>
    Private Sub Bt4_Click(sender As System.Object, e As System.EventArgs) Handles Bt4.Click
        Me.TextBox5.Text = "4"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_4
            Me.TextBox4.Text = My.Settings.SR_4
            Me.TextBox2.Text = Bt4.Text
            Call BUTTON_COLOR_RESET()
            Bt4.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_4 & "<>" & My.Settings.SR_4
            Else
                Me.TextBox1.Text = My.Settings.SL_4 & S & My.Settings.SR_4
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 5, using SL_5, SR_5 and Bt5's caption.
    ''' </summary>
    Private Sub Bt5_Click(sender As System.Object, e As System.EventArgs) Handles Bt5.Click
        Me.TextBox5.Text = "5"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_5
            Me.TextBox4.Text = My.Settings.SR_5
            Me.TextBox2.Text = Bt5.Text
            Call BUTTON_COLOR_RESET()
            Bt5.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_5 & "<>" & My.Settings.SR_5
            Else
                Me.TextBox1.Text = My.Settings.SL_5 & S & My.Settings.SR_5
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 6, using SL_6, SR_6 and Bt6's caption.
    ''' </summary>
    Private Sub Bt6_Click(sender As System.Object, e As System.EventArgs) Handles Bt6.Click
        Me.TextBox5.Text = "6"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_6
            Me.TextBox4.Text = My.Settings.SR_6
            Me.TextBox2.Text = Bt6.Text
            Call BUTTON_COLOR_RESET()
            Bt6.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_6 & "<>" & My.Settings.SR_6
            Else
                Me.TextBox1.Text = My.Settings.SL_6 & S & My.Settings.SR_6
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 7, using SL_7, SR_7 and Bt7's caption.
    ''' </summary>
    Private Sub Bt7_Click(sender As System.Object, e As System.EventArgs) Handles Bt7.Click
        Me.TextBox5.Text = "7"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_7
            Me.TextBox4.Text = My.Settings.SR_7
            Me.TextBox2.Text = Bt7.Text
            Call BUTTON_COLOR_RESET()
            Bt7.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_7 & "<>" & My.Settings.SR_7
            Else
                Me.TextBox1.Text = My.Settings.SL_7 & S & My.Settings.SR_7
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 8, using SL_8, SR_8 and Bt8's caption.
    ''' </summary>
    Private Sub Bt8_Click(sender As System.Object, e As System.EventArgs) Handles Bt8.Click
        Me.TextBox5.Text = "8"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_8
            Me.TextBox4.Text = My.Settings.SR_8
            Me.TextBox2.Text = Bt8.Text
            Call BUTTON_COLOR_RESET()
            Bt8.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_8 & "<>" & My.Settings.SR_8
            Else
                Me.TextBox1.Text = My.Settings.SL_8 & S & My.Settings.SR_8
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Same steps as Bt1_Click for slot 9, using SL_9, SR_9 and Bt9's caption.
    ''' </summary>
    Private Sub Bt9_Click(sender As System.Object, e As System.EventArgs) Handles Bt9.Click
        Me.TextBox5.Text = "9"
        If Me.Text = "設定" Then
            Me.TextBox3.Text = My.Settings.SL_9
            Me.TextBox4.Text = My.Settings.SR_9
            Me.TextBox2.Text = Bt9.Text
            Call BUTTON_COLOR_RESET()
            Bt9.BackColor = Color.LightSalmon
        Else
            If 0 <= S.IndexOf("<>") Then
                Me.TextBox1.Text = My.Settings.SL_9 & "<>" & My.Settings.SR_9
            Else
                Me.TextBox1.Text = My.Settings.SL_9 & S & My.Settings.SR_9
            End If
        End If
        Call FOCUS_SET()
    End Sub

    ''' <summary>
    ''' Copies the typed text into S on each key release; a change made without a key release in
    ''' TextBox1, such as a mouse paste, reaches S only at the next key.
    ''' </summary>
    Private Sub TextBox1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        S = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Leaves settings mode: enables the buttons disabled by Button12_Click_1 again, saves the
    ''' color choice together with all in-memory preset edits, hides the settings controls and
    ''' restores the remembered height.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' The title becomes 寸法編集 whatever it was before settings mode, so any 色付 or 色無 variant is
        ' not restored.
        Me.Text = "寸法編集"
        Button12.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        ' Integer.Parse throws if the combo text is not a whole number, which stops the handler
        ' before Save, so nothing is written to disk.
        My.Settings.SET_COL = Integer.Parse(Me.ComboBox1.Text)
        My.Settings.COL_ENABLE = Me.CheckBox1.Checked
        My.Settings.Save()
        TextBox1.Focus()
        Call Setof()
        Call BUTTON_COLOR_RESET()
        MULTI = False
        Me.Height = formH
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Live preview of the chosen number; every item from 1 to 255 parses, and numbers without
        ' a COL entry give Color.Empty.
        PictureBox1.BackColor = Me.COL(Integer.Parse(ComboBox1.Text))
    End Sub

    ''' <summary>
    ''' Copies the single pixel at column I, row 0 of palett.png in the current directory, stretched
    ''' over a 500 by 500 area so the whole 20 by 20 bitmap takes that pixel's color, and shows it
    ''' in PictureBox1. New Bitmap throws if the file is absent.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)
        Dim I As Integer = Integer.Parse(ComboBox1.Text)
        Dim bmp As Bitmap = New Bitmap(20, 20)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim img As New Bitmap(System.Environment.CurrentDirectory & "\palett.png")
        Dim rect1 As Rectangle = New Rectangle(I, 0, 1, 1)
        Dim rect2 As Rectangle = New Rectangle(0, 0, 500, 500)
        g.DrawImage(img, rect2, rect1, GraphicsUnit.Pixel)
        g.Dispose()
        Me.PictureBox1.Image = bmp

    End Sub

    Private Sub Form1_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If MULTI = True Then
            ' Leaves 75 pixels of form height for the title bar, borders and controls below the
            ' docked text box; this applies only while MULTI is True.
            TextBox1.Height = Me.Height - 75
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' Save button of the multi-line editor; the single-line path hides it.
        Call KAKIKOMI()
    End Sub

    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Opens A-DIME_help.chm from the executable's folder through the shell's file association;
        ' if the file is absent, nothing happens.
        Dim PathHelp As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location) & "\A-DIME_help.chm"
        If (System.IO.File.Exists(PathHelp)) Then
            System.Diagnostics.Process.Start(PathHelp)
        Else
        End If
    End Sub
End Class
