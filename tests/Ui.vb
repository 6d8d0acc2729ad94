Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows as a user does.</summary>
Friend Module Ui
    ''' <summary>Form1 as the program starts it: created, shown, Load run.</summary>
    Function Start() As Form1
        Dim f As New Form1()
        f.Show()
        Pump()
        Return f
    End Function

    Sub Pump(Optional ByVal ms As Integer = 100)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Now < until
    End Sub

    Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>Runs xdotool on the test's display, after a delay, in the background.</summary>
    Function XdoLater(ByVal seconds As Integer, ByVal ParamArray steps() As String) As Process
        Dim script As String = "sleep " & seconds & String.Concat(steps.Select(Function(s) "; xdotool " & s))
        Return Process.Start(New ProcessStartInfo("sh", "-c """ & script & """") With {.UseShellExecute = False})
    End Function

    ''' <summary>Answers the next save dialog with a path (or Escape when path is Nothing).</summary>
    Function AnswerSaveDialog(ByVal path As String) As Process
        If path Is Nothing Then Return XdoLater(3, "key Escape")
        Return XdoLater(3, "type --delay 20 " & path, "key Return")
    End Function

    ''' <summary>The recipe line that starts with key.</summary>
    Function Line(ByVal f As Form1, ByVal key As String) As String
        Return f.srcFFA.Lines.First(Function(l) l.StartsWith(key))
    End Function
End Module
