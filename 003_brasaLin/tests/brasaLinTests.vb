Imports System.IO
Imports System.Threading
Imports Xunit

Public Class brasaLinTests

    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(20)
        While Not condition() AndAlso Now < deadline
            Thread.Sleep(100)
        End While
        Return condition()
    End Function

    <Fact>
    Sub RunsUnderMonoServiceUntilTerm()
        Dim lockFile As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim service As String = GetType(Global.brasaLin.brasaLin).Assembly.Location
        Process.Start(New ProcessStartInfo("mono-service", "-l:" & lockFile & " " & service) With {.UseShellExecute = False}).WaitForExit()
        Assert.True(WaitFor(Function() File.Exists(lockFile) AndAlso File.ReadAllText(lockFile).Trim() <> ""))
        Dim pid As String = File.ReadAllText(lockFile).Trim()
        Thread.Sleep(1000)
        Assert.True(Directory.Exists("/proc/" & pid))
        Process.Start("kill", "-TERM " & pid).WaitForExit()
        Assert.True(WaitFor(Function() Not Directory.Exists("/proc/" & pid)))
    End Sub

End Class
