Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

Public Class frmUpdateTests

    'Answers one request on 127.0.0.1 with the body and its Content-Length, as a plain HTTP file server does.
    Private Shared Function Serve(ByVal body As Byte()) As String
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Tasks.Task.Run(Sub()
                           Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                               Dim reader As New StreamReader(stream)
                               While reader.ReadLine() <> ""
                               End While
                               Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf)
                               stream.Write(head, 0, head.Length)
                               stream.Write(body, 0, body.Length)
                           End Using
                           listener.Stop()
                       End Sub)
        Return "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/setup.exe"
    End Function

    <Fact>
    Sub UpgradeDownloadsTheUpdateIntoTheUpdateFile()
        Dim body As Byte() = Encoding.ASCII.GetBytes(New String("u"c, 50000))
        Dim updateFile As String = Path.GetTempFileName()
        Global.galveVan.My.MySettings.Default("UpdateUrl") = Serve(body)
        Global.galveVan.My.MySettings.Default("UpdateFile") = updateFile
        Using form As New frmUpdate
            form.Show()
            form.btnUpdate.PerformClick()
            Dim deadline As Date = Now.AddSeconds(30)
            While form.btnCancel.Enabled AndAlso Now < deadline
                Application.DoEvents()
                Thread.Sleep(10)
            End While
        End Using
        Assert.Equal(body, File.ReadAllBytes(updateFile))
        File.Delete(updateFile)
    End Sub

    <Fact>
    Sub OpeningEndsTheRunningApp()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy("/bin/sleep", Path.Combine(folder, "App"))
        Dim app As Process = Process.Start(New ProcessStartInfo(Path.Combine(folder, "App"), "60") With {.UseShellExecute = False})
        Using form As New frmUpdate
            form.Show()
        End Using
        Assert.True(app.WaitForExit(5000))
        Directory.Delete(folder, True)
    End Sub

End Class
