' Stand-in for WMI, built only off Windows (App.vbproj): there is no COM and no WMI under Mono.
' GetObject("WinMgmts:") in Main.GetMainBoardID finds this GetObject first, in Main's own
' namespace. InstancesOf gives one baseboard whose SerialNumber is this machine's board serial
' (/sys/class/dmi/id/board_serial), or "" where that cannot be read, so the code's own fallback
' applies. It makes no licence key.
Namespace Smart_VB_Main
    Public Module WmiStub
        Public Function GetObject(ByVal PathName As String) As Object
            Return New WmiService
        End Function
    End Module

    Public Class WmiService
        Public Function InstancesOf(ByVal ClassName As String) As Object
            Dim Board As New WmiBaseBoard
            Try
                Board.SerialNumber = IO.File.ReadAllText("/sys/class/dmi/id/board_serial").Trim()
            Catch ex As Exception
            End Try
            Return New Object() {Board}
        End Function
    End Class

    Public Class WmiBaseBoard
        Public SerialNumber As String = ""
    End Class
End Namespace
