Imports System.ServiceProcess

Partial Public Class brasaLin
    Inherits System.ServiceProcess.ServiceBase

    ' The main entry point for the process
    <MTAThread()> _
    Shared Sub Main()
        ServiceBase.Run(New brasaLin)
    End Sub

End Class
