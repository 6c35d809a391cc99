' Stand-in for the EWFNET wrapper library and the Enhanced Write Filter driver behind it, which
' can't be had here. It keeps the overlays in a plain text state file, a line per volume such as
' "C: DISK ENABLED NO_CMD": the overlay type, its state and the pending boot command. The file's
' path comes from EWFNET_STATE, else a fixed name in the temp folder; a missing file reads as the
' one line "C: DISK DISABLED NO_CMD". The commands return Win32 codes, as the driver's do.
Imports System.IO

Namespace ALVOZA

    Public Class EWFAPI

        Private Const ERROR_FILE_NOT_FOUND As Long = 2
        Private Const ERROR_INVALID_PARAMETER As Long = 87

        Private Shared Function StatePath() As String
            Dim path As String = Environment.GetEnvironmentVariable("EWFNET_STATE")
            If String.IsNullOrEmpty(path) Then path = IO.Path.Combine(IO.Path.GetTempPath(), "ewfnet-state.txt")
            Return path
        End Function

        ' Each entry: volume, overlay type, state, pending boot command.
        Private Shared Function ReadVolumes() As List(Of String())
            Dim lines() As String = {"C: DISK DISABLED NO_CMD"}
            If File.Exists(StatePath()) Then lines = File.ReadAllLines(StatePath())
            Return lines.Select(Function(l) l.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)) _
                        .Where(Function(p) p.Length = 4).ToList()
        End Function

        Private Shared Function Field(ByVal volume As String, ByVal index As Integer) As String
            Dim entry() As String = ReadVolumes().Find(Function(p) p(0) = volume)
            If entry Is Nothing Then Return ""
            Return entry(index)
        End Function

        ' Refuses when the volume already has the state the command would bring, else sets the
        ' new state (where one is given) and pending command and writes the file back.
        Private Shared Function Change(ByVal volume As String, ByVal refusedState As String, ByVal newState As String, ByVal newCommand As String) As Long
            Dim volumes As List(Of String()) = ReadVolumes()
            Dim entry() As String = volumes.Find(Function(p) p(0) = volume)
            If entry Is Nothing Then Return ERROR_FILE_NOT_FOUND
            If entry(2) = refusedState Then Return ERROR_INVALID_PARAMETER
            If newState IsNot Nothing Then entry(2) = newState
            entry(3) = newCommand
            File.WriteAllLines(StatePath(), volumes.Select(Function(p) String.Join(" ", p)))
            Return 0
        End Function

        Public Shared Function EWFStatus_Type(ByVal volume As String) As String
            Return Field(volume, 1)
        End Function

        Public Shared Function EWFStatus_State(ByVal volume As String) As String
            Return Field(volume, 2)
        End Function

        Public Shared Function EWFStatus_Command(ByVal volume As String) As String
            Return Field(volume, 3)
        End Function

        Public Shared Function EwfEnable(ByVal volume As String) As Long
            Return Change(volume, "ENABLED", Nothing, "ENABLE")
        End Function

        ' The stand-in keeps no overlay data, so commit changes nothing beyond the command.
        Public Shared Function EwfDisable(ByVal volume As String, ByVal commit As Boolean) As Long
            Return Change(volume, "DISABLED", Nothing, "DISABLE")
        End Function

        Public Shared Function EwfCommit(ByVal volume As String) As Long
            Return Change(volume, Nothing, Nothing, "COMMIT")
        End Function

        Public Shared Function EwfCommitandDisableLive(ByVal volume As String) As Long
            Return Change(volume, "DISABLED", "DISABLED", "NO_CMD")
        End Function

        Public Shared Function EwfClearCommand(ByVal volume As String) As Long
            Return Change(volume, Nothing, Nothing, "NO_CMD")
        End Function

    End Class

End Namespace
