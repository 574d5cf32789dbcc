Imports System.IO
Imports System.Net

Public Class frmUpdate

    'Disable the close button of the window
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

#Region " Required for Thread-Safe Calls "

    Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

    Sub DownloadComplete(ByVal cancelled As Boolean)
        Me.btnUpdate.Enabled = True
        Me.btnCancel.Enabled = False

        If cancelled = True Then
            Me.Label4.Text = "..."
            MessageBox.Show("Your update has been canceled." & vbCrLf & "Click the upgrade button to try again.", "Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Label4.Text = "Download complete! Installation begin."

            Try
                Process.Start(path)
            Catch ex As Exception
            End Try

            Me.Timer2.Enabled = True
        End If

        Me.ProgressBar1.Value = 0
        Me.Label5.Text = "Thank you for updating your program!"
        Me.Label6.Text = "..."
        Me.Label3.Text = "..."
        Me.Label2.Text = "..."
        Me.Label4.Text = "..."
    End Sub

    Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, _
                                 ByVal speed As Double)

    Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
        Label3.Text = "Downloading update: " & Math.Round(length / 1024, 2) & " KB"
        Label5.Text = "Please wait while we download your update!"
        Label4.Text = "Downloaded " & Math.Round(position / 1024, 2) & " KB Of " & Math.Round(length / 1024, 2) & " KB" & _
            "   (" & Me.ProgressBar1.Value & "%)"
        If speed = -1 Then
            Me.Label2.Text = "Transfer rate: Unknown"
        Else
            Me.Label2.Text = "Transfer rate: " & Math.Round(speed / 1024, 2) & " KB/s"
        End If
        Me.ProgressBar1.Value = percent
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
                                    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _
                                    BackgroundWorker1.DoWork
        Try
            Dim request As HttpWebRequest
            Dim response As HttpWebResponse

            Try
                request = WebRequest.Create(My.Settings.UpdateUrl)
                response = request.GetResponse()
            Catch ex As Exception
                MessageBox.Show("An error occurred while trying to download the file." & vbCrLf & "Make sure that you are connected to the internet.", "Status", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Dim d As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(d, True)
                Exit Sub
            End Try
            Dim length As Long = response.ContentLength
            Dim c As New ChangeTextsSafe(AddressOf ChangeTexts)
            Me.Invoke(c, length, 0, 0, 0)

            Dim fs As New FileStream(path, FileMode.Create)

            Dim buff As Byte()

            Dim position As Integer = 0
            Dim read As Integer

            Dim sw As New Stopwatch()
            Dim speed As Double = -1
            Dim times As Integer = 0

            While True
                If Me.BackgroundWorker1.CancellationPending Then
                    Exit While
                End If

                sw.Start()

                buff = New Byte(4095) {}

                read = response.GetResponseStream().Read(buff, 0, 4096)
                position += read

                Dim percent As Short = (CLng(position) * 100) / length

                Me.Invoke(c, length, position, percent, speed)

                If read = 0 Then Exit While

                fs.Write(buff, 0, read)

                sw.Stop()
                times += 1

                If times >= 5 Then
                    speed = 20 * 1024 / (sw.ElapsedMilliseconds / 1000)
                    sw.Reset()
                    times = 0
                End If
            End While

            response.GetResponseStream().Close()
            fs.Close()


            If Me.BackgroundWorker1.CancellationPending Then
                File.Delete(path)
                Dim d As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(d, True)
            Else
                Dim d As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(d, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Try
            Me.BackgroundWorker1.CancelAsync()
        Catch ex As Exception
        End Try
    End Sub

    Dim path As String

#End Region

#Region "Connect to internet and procedure"


    Private Sub connect_Internet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pic_connect.Image = My.Resources.pic_connect2
        Me.pic_connect.Refresh()
        For Each p As Process In System.Diagnostics.Process.GetProcesses
            Dim ChildProcess As String = p.ProcessName

            If ChildProcess = "App" Then
                Try
                    For Each ProcessToKill As Process In System.Diagnostics.Process.GetProcessesByName("App")
                        ProcessToKill.Kill()
                        ProcessToKill.Close()
                        ProcessToKill.Dispose()
                    Next
                Catch Ex As Exception
                End Try
            ElseIf ChildProcess = "brasaLin" Then
                Try
                    For Each ProcessToKill As Process In System.Diagnostics.Process.GetProcessesByName("brasaLin")
                        ProcessToKill.Kill()
                        ProcessToKill.Close()
                        ProcessToKill.Dispose()
                    Next
                Catch ex As Exception
                End Try
            End If
        Next

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Me.ProgressBar1.Visible = True
        Try
            path = My.Settings.UpdateFile
            Me.Label6.Text = "Connecting to server... Please wait..."
            Me.btnUpdate.Enabled = False
            Me.btnCancel.Enabled = True

            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
        End Try
        Timer1.Enabled = False
    End Sub
#End Region

#Region "Set automatic update every 5s"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.ProgressBar1.Visible = True
        Try
            path = My.Settings.UpdateFile
            Me.Label6.Text = "Connecting to server... Please wait..."
            Me.btnUpdate.Enabled = False
            Me.btnCancel.Enabled = True

            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
        End Try
        Timer1.Enabled = False
    End Sub
#End Region

#Region "close form update after 3s"
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Application.Exit()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub
End Class
