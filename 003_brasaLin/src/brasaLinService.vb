' Declares 42 file-system watchers, numbered 78 through 119, as part of a Windows service class
' and its "Daten-Watcher" region. Each is declared WithEvents, so Handles clauses can bind event
' handlers to the field itself rather than to one fixed watcher object.
Imports aTrialFunc
Imports aDataFunc
Imports aCrypticFunc
Imports aThreadFunc
Imports aProgramVariables


Partial Public Class brasaLin
    Inherits System.ServiceProcess.ServiceBase

#Region " Daten-Watcher "


    ''' <summary>
    ''' The field holds Nothing until a watcher is assigned. Because it is WithEvents, assigning a
    ''' new FileSystemWatcher moves every Handles-bound handler to the new instance, and setting the
    ''' field to Nothing unhooks them.
    ''' </summary>
    Private WithEvents fswJobFiles78 As System.IO.FileSystemWatcher


    ''' <summary>
    ''' Kept on its own like 78, and follows the same WithEvents rules: replacing or clearing it
    ''' affects only the handlers bound to this field.
    ''' </summary>
    Private WithEvents fswJobFiles79 As System.IO.FileSystemWatcher

    ''' <summary>
    ''' Numbers 80 through 99 run without gaps. Unless a watcher's SynchronizingObject is set,
    ''' FileSystemWatcher raises its events on thread-pool threads, so handlers for different
    ''' watchers can run at the same time.
    ''' </summary>
    Private WithEvents fswJobFiles80 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles81 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles82 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles83 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles84 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles85 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles86 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles87 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles88 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles89 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles90 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles91 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles92 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles93 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles94 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles95 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles96 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles97 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles98 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles99 As System.IO.FileSystemWatcher


    ''' <summary>
    ''' Numbers 100 through 119 continue the sequence without gaps, bringing the total to 42
    ''' watchers.
    ''' </summary>
    Private WithEvents fswJobFiles100 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles101 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles102 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles103 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles104 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles105 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles106 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles107 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles108 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles109 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles110 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles111 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles112 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles113 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles114 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles115 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles116 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles117 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles118 As System.IO.FileSystemWatcher
    Private WithEvents fswJobFiles119 As System.IO.FileSystemWatcher


#End Region


#Region " Methoden "

#Region " Start- Stopp "

#End Region

#Region " PopUp-Logik "

#End Region


#End Region

End Class
