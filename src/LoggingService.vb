' Appends severity-tagged message entries to a per-day log file. The constructor picks the first
' unused name Directory\Filename, MM-dd-yy, N.log, with N counting up from 0, creates it empty and
' stores its path in _FileName, which every WriteLog call then appends to.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Text

Public Class LoggingService

#Region " Constructor "

    Public Sub New(ByVal Directory As String, ByVal Filename As String)
        'Find a log file w/o a file name or increment the filename
        Dim I As UShort = Nothing
        Do
            _FileName = Directory & "\" & Filename & System.DateTime.Today.ToString(", MM-dd-yy, ") & I.ToString("G2") & ".log"
            If Not File.Exists(_FileName) Then
                Dim FS1 As FileStream = File.Create(_FileName)
                FS1.Close()
                Exit Do
            Else
                I += 1US
                ' Once index 99 is also taken, the search stops, _FileName keeps the name for
                ' index 99, and later writes append to that existing file.
                If I > 99US Then
                    Exit Sub
                End If
            End If
        Loop
    End Sub

#End Region

#Region " Public Methods "

    Public Enum EventSeverity
        Crit_Err = 5
    End Enum

    Public Enum LogPriority
        Debug = 0
        [Error] = 5
    End Enum

    Public Sub WriteLog(ByVal message As String)
        WriteLog(message, LogPriority.Debug)
    End Sub

    Public Sub WriteLog(ByVal message As String, ByVal severity As Integer)
        Dim colMessage As New Text.StringBuilder()
        colMessage.AppendLine("Severity=" & severity.ToString() & " **********************************************************************")
        colMessage.AppendLine("Date: " & System.DateTime.Now.ToString())
        colMessage.AppendLine("Message: " & message)
        colMessage.AppendLine(String.Empty)
        ' Appends the whole entry (header, time, message and blank line) in one write to the file
        ' chosen by the constructor.
        My.Computer.FileSystem.WriteAllText(_FileName, colMessage.ToString(), True)
    End Sub
#End Region

#Region " Private Members "

    Private _FileName As String


#End Region

End Class
