Public Class ActuatorTests
    Private Shared ReadOnly State() As String = {"ID=7,135732", " 2 : 60", " 20 : 12345", " 21 : 42", " 27 : 2222", " 28 : 11", " 98 : 52", " 99 : 18", "V19=&H300", "V24=1300", "V25=0", "H=12,125", "H=3,1000"}

    <Fact>
    Public Sub LoadFromActuatorFillsTheParametersAndWritesANewElectronicSerial()
        Using act As New Actuator(State)
            Dim m As Main = StartMain("COM=" & act.Port, "showWizzard=0")
            Try
                m.mLoadParameter.PerformClick()
                Assert.Equal(12345, m.pL(20, 1))
                Assert.Equal(60, m.pL(2, 1))
                ' Firmware unter 1400: Smartcode als eine Zahl 52 + 18 * 256.
                Assert.Equal(52 + 18 * 256, m.pL(98, 1))
                Assert.InRange(act.Parameter(48), 65281, 65534)
                Assert.Equal(m.pL(48, 1), act.Parameter(48))
            Finally
                StopMain()
            End Try
        End Using
    End Sub
End Class
