Imports System.Threading

''' <summary>
''' Runs the instrument stand-in (stubs/Instrument.vb) as its own process, in this process's working
''' folder, where the program opens its port. A fresh one per test keeps a line's leftovers apart.
''' </summary>
Friend NotInheritable Class StandIn
    Implements IDisposable

    Private ReadOnly Unit As Process
    Private ReadOnly ReceivedFile As String = Path.GetTempFileName()
    ''' <summary>Where the program opens the first port it lists, as the stand-in worked it out.</summary>
    Friend ReadOnly ProgramEnd As String

    Friend Sub New()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Instrument.exe")
        Dim start As New ProcessStartInfo("mono", """" & exe & """ """ & ReceivedFile & """")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.WorkingDirectory = Environment.CurrentDirectory
        Unit = Process.Start(start)
        ProgramEnd = Unit.StandardOutput.ReadLine()
    End Sub

    ''' <summary>Every byte the stand-in has received, once they stop coming.</summary>
    Friend Function Received() As String
        Dim seen = -1
        Do
            Thread.Sleep(300)
            Dim bytes = File.ReadAllBytes(ReceivedFile)
            If bytes.Length = seen Then Return Text.Encoding.GetEncoding(28591).GetString(bytes)
            seen = bytes.Length
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Unit.Kill()
        Unit.WaitForExit()
        ' socat ends when the stand-in's side closes, and takes its link with it.
        Do While File.Exists(ProgramEnd)
            Thread.Sleep(20)
        Loop
        File.Delete(ReceivedFile)
    End Sub
End Class
