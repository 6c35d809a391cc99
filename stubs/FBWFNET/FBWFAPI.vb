' Stand-in for the FBWFNET wrapper library and the File-Based Write Filter driver behind it,
' which can't be had here. It keeps the three settings in a plain text state file, a line per
' setting such as "filter=01": the state now, then the state after the next restart, "1" for
' enabled. The file's path comes from FBWFNET_STATE, else a fixed name in the temp folder; a
' missing file reads as "00" for all three. The state now changes only at a restart, which is
' outside this program.
Imports System.IO

Namespace ALVOZA

    Public Class FBWFAPI

        Private Shared ReadOnly Settings() As String = {"filter", "compression", "cache"}

        Private Shared Function StatePath() As String
            Dim path As String = Environment.GetEnvironmentVariable("FBWFNET_STATE")
            If String.IsNullOrEmpty(path) Then path = IO.Path.Combine(IO.Path.GetTempPath(), "fbwfnet-state.txt")
            Return path
        End Function

        ' Setting name to its two characters; Nothing when the file can't be read.
        Private Shared Function ReadState() As Dictionary(Of String, String)
            Dim state As New Dictionary(Of String, String)
            For Each setting As String In Settings
                state(setting) = "00"
            Next
            Try
                If File.Exists(StatePath()) Then
                    For Each line As String In File.ReadAllLines(StatePath())
                        Dim parts() As String = line.Split("="c)
                        If parts.Length = 2 Then state(parts(0).Trim()) = parts(1).Trim()
                    Next
                End If
            Catch ex As IOException
                Return Nothing
            Catch ex As UnauthorizedAccessException
                Return Nothing
            End Try
            Return state
        End Function

        Private Shared Function Status(ByVal setting As String) As String
            Dim state As Dictionary(Of String, String) = ReadState()
            If state Is Nothing OrElse Not state(setting) Like "[01][01]" Then Return "Error"
            Return state(setting)
        End Function

        ' Sets the after-restart flag of the setting and writes the file back.
        Private Shared Function SetNext(ByVal setting As String, ByVal flag As String) As String
            Dim state As Dictionary(Of String, String) = ReadState()
            If state Is Nothing OrElse Not state(setting) Like "[01][01]" Then Return "Error"
            state(setting) = state(setting).Substring(0, 1) & flag
            Try
                File.WriteAllLines(StatePath(), state.Select(Function(p) p.Key & "=" & p.Value))
            Catch ex As IOException
                Return "Error"
            Catch ex As UnauthorizedAccessException
                Return "Error"
            End Try
            Return "Success"
        End Function

        Public Shared Function FBWFStatus(ByVal reserved As Object) As String
            Return Status("filter")
        End Function

        Public Shared Function FBWFCompressionStatus(ByVal reserved As Object) As String
            Return Status("compression")
        End Function

        Public Shared Function FBWFCacheStatus(ByVal reserved As Object) As String
            Return Status("cache")
        End Function

        Public Shared Function FBWFEnable(ByVal reserved As Object) As String
            Return SetNext("filter", "1")
        End Function

        Public Shared Function FBWFDisable(ByVal reserved As Object) As String
            Return SetNext("filter", "0")
        End Function

        Public Shared Function FBWFEnableCompression(ByVal reserved As Object) As String
            Return SetNext("compression", "1")
        End Function

        Public Shared Function FBWFDisableCompression(ByVal reserved As Object) As String
            Return SetNext("compression", "0")
        End Function

        Public Shared Function FBWFEnableCache(ByVal reserved As Object) As String
            Return SetNext("cache", "1")
        End Function

        Public Shared Function FBWFDisableCache(ByVal reserved As Object) As String
            Return SetNext("cache", "0")
        End Function

    End Class

End Namespace
