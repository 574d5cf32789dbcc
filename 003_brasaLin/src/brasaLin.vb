' Declares part of a Windows service class that holds forty FileSystemWatcher fields, numbered 38
' through 77, each declared WithEvents so that the file system notifications of whatever watcher
' it holds can reach handler methods of the service.
Imports System.IO
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports System.Timers

Partial Public Class brasaLin
    Inherits System.ServiceProcess.ServiceBase
#Region "Members"

    ''' <summary>
    ''' Because the field is declared WithEvents, any method whose Handles clause names it is
    ''' attached to the watcher the field currently holds. Assigning a new watcher to the field
    ''' detaches those handlers from the old instance and attaches them to the new one. Setting the
    ''' field to Nothing detaches them.
    ''' </summary>
    Private WithEvents fswJobFiles38 As FileSystemWatcher
    Private WithEvents fswJobFiles39 As FileSystemWatcher
    Private WithEvents fswJobFiles40 As FileSystemWatcher
    Private WithEvents fswJobFiles41 As FileSystemWatcher
    Private WithEvents fswJobFiles42 As FileSystemWatcher
    Private WithEvents fswJobFiles43 As FileSystemWatcher
    Private WithEvents fswJobFiles44 As FileSystemWatcher
    Private WithEvents fswJobFiles45 As FileSystemWatcher
    Private WithEvents fswJobFiles46 As FileSystemWatcher
    Private WithEvents fswJobFiles47 As FileSystemWatcher
    Private WithEvents fswJobFiles48 As FileSystemWatcher
    Private WithEvents fswJobFiles49 As FileSystemWatcher
    Private WithEvents fswJobFiles50 As FileSystemWatcher
    Private WithEvents fswJobFiles51 As FileSystemWatcher
    Private WithEvents fswJobFiles52 As FileSystemWatcher
    Private WithEvents fswJobFiles53 As FileSystemWatcher
    Private WithEvents fswJobFiles54 As FileSystemWatcher
    Private WithEvents fswJobFiles55 As FileSystemWatcher
    Private WithEvents fswJobFiles56 As FileSystemWatcher
    Private WithEvents fswJobFiles57 As FileSystemWatcher
    Private WithEvents fswJobFiles58 As FileSystemWatcher
    Private WithEvents fswJobFiles59 As FileSystemWatcher
    Private WithEvents fswJobFiles60 As FileSystemWatcher
    Private WithEvents fswJobFiles61 As FileSystemWatcher
    Private WithEvents fswJobFiles62 As FileSystemWatcher
    Private WithEvents fswJobFiles63 As FileSystemWatcher
    Private WithEvents fswJobFiles64 As FileSystemWatcher
    Private WithEvents fswJobFiles65 As FileSystemWatcher
    Private WithEvents fswJobFiles66 As FileSystemWatcher
    Private WithEvents fswJobFiles67 As FileSystemWatcher
    Private WithEvents fswJobFiles68 As FileSystemWatcher
    Private WithEvents fswJobFiles69 As FileSystemWatcher
    Private WithEvents fswJobFiles70 As FileSystemWatcher
    Private WithEvents fswJobFiles71 As FileSystemWatcher
    Private WithEvents fswJobFiles72 As FileSystemWatcher
    Private WithEvents fswJobFiles73 As FileSystemWatcher
    Private WithEvents fswJobFiles74 As FileSystemWatcher
    Private WithEvents fswJobFiles75 As FileSystemWatcher
    Private WithEvents fswJobFiles76 As FileSystemWatcher
    ''' <summary>
    ''' Like every field above, this one is Nothing until assigned and raises no events until then.
    ''' If two fields hold the same watcher instance, that watcher's events reach the handlers of
    ''' both fields.
    ''' </summary>
    Private WithEvents fswJobFiles77 As FileSystemWatcher


#End Region

End Class
