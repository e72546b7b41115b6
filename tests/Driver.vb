Imports System.Diagnostics
Imports System.Text

''' <summary>
''' A child process that starts ADIME through its own Sub Main, as AutoCAD does, with the .tmp file
''' as its last argument. args(0) names a Sub of Jobs; it is called once for each form that comes
''' up, on the first idle moment after it is shown, and acts through that form's controls.
''' </summary>
Public Module Driver
    Public ReadOnly SJIS As Encoding = Encoding.GetEncoding("shift_jis")

    Public Function Main(args As String()) As Integer
        Dim act = GetType(Jobs).GetMethod(args(0))
        Dim seen As New HashSet(Of Form)
        AddHandler Application.Idle,
            Sub()
                Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                If Not seen.Add(f) Then Return
                Try
                    act.Invoke(Nothing, {f})
                Catch ex As Exception
                    Console.WriteLine("FAILED: " & If(ex.InnerException, ex).ToString())
                    Environment.Exit(1)
                End Try
            End Sub
        A_DIME.My.MyApplication.Main(args)
        Return 0
    End Function

    ''' <summary>
    ''' A key as the control sees it while it has the focus; with KeyPreview the form sees it first.
    ''' Windows Forms raises KeyDown and KeyUp through these protected members.
    ''' </summary>
    Public Sub Key(c As Control, k As Keys, Optional stage As String = "OnKeyDown")
        GetType(Control).GetMethod(stage, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Public Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>
    ''' Writes text in Shift_JIS to the file name (a.tmp) in home or in a new folder, runs the named
    ''' job on it in a child process whose home (and so whose settings) is that folder, and returns
    ''' what the file holds afterwards.
    ''' </summary>
    Public Function Drive(job As String, text As String, Optional home As String = Nothing, Optional name As String = "a.tmp") As String
        home = If(home, NewFolder())
        Dim file = IO.Path.Combine(home, name)
        IO.File.WriteAllText(file, text, SJIS)
        Dim info As New ProcessStartInfo("mono", $"""{New Uri(GetType(Driver).Assembly.CodeBase).LocalPath}"" {job} ""{file}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        info.EnvironmentVariables("HOME") = home
        info.EnvironmentVariables("XDG_DATA_HOME") = home
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEndAsync(), errors = p.StandardError.ReadToEndAsync()
            If Not p.WaitForExit(30000) Then p.Kill()
            Assert.True(p.HasExited AndAlso p.ExitCode = 0, job & " failed: " & output.Result & errors.Result)
        End Using
        Return IO.File.ReadAllText(file, SJIS)
    End Function
End Module
