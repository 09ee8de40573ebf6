' Stand-in for WMI, which Mono (no COM) does not have: compiled in when the build is not on Windows.
' GetObject("winmgmts:") returns an object whose ExecQuery lists the running processes, each
' with the Name in /proc/<pid>/comm (what the game stand-in shows as game.exe).
Module Wmi
    Public Function GetObject(ByVal PathName As String) As Object
        Return New Processes
    End Function

    Public Class Processes
        Public Function ExecQuery(ByVal query As String) As Object
            Dim running As New Collections.Generic.List(Of RunningProcess)
            For Each folder As String In IO.Directory.GetDirectories("/proc")
                Try
                    running.Add(New RunningProcess With {.Name = IO.File.ReadAllText(folder & "/comm").Trim()})
                Catch ex As Exception
                    'not a process, or one that ended while it was listed
                End Try
            Next
            Return running
        End Function
    End Class

    Public Class RunningProcess
        Public Property Name As String
    End Class
End Module
