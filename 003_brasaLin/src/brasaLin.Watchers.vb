' Part of the Windows service class that declares forty-three file system watchers, numbered 120
' through 162, each in its own field. Each field is declared WithEvents, so methods with a Handles
' clause naming one of these fields get that watcher's events. No watcher is created or started
' here.
Imports System.ServiceProcess
Imports System.Configuration.Install
Imports System.IO
Imports System.Data.SqlClient
Imports System.text

Partial Public Class brasaLin : Inherits System.ServiceProcess.ServiceBase
    ''' <summary>
    ''' Each field stays Nothing until a watcher is assigned to it. Because the fields are
    ''' WithEvents, assigning an instance attaches any Handles-bound handlers. Assigning a new
    ''' instance detaches them from the old one, which then stops reporting to this class. A
    ''' FileSystemWatcher raises its events on thread pool threads unless SynchronizingObject is
    ''' set, so handlers for different fields may run at the same time.
    ''' </summary>
    Private WithEvents fswJobFiles120 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles121 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles122 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles123 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles124 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles125 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles126 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles127 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles128 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles129 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles130 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles131 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles132 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles133 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles134 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles135 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles136 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles137 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles138 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles139 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles140 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles141 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles142 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles143 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles144 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles145 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles146 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles147 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles148 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles149 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles150 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles151 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles152 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles153 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles154 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles155 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles156 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles157 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles158 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles159 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles160 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles161 As System.IO.FileSystemWatcher
    ''' <summary>
    ''' Last field of the series, which runs from 120 to 162 with no gaps. The number is part of
    ''' each field name, so any Handles clause or assignment must use the exact suffix of the
    ''' watcher it means.
    ''' </summary>
    Private WithEvents fswJobFiles162 As System.IO.FileSystemWatcher

End Class
