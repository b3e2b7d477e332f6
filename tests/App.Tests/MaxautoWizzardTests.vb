''' <summary>
''' Opens the Maxauto wizard from Main's menu against an Actuator whose parameter 11 starts at 0. It
''' sets the rotation-sense field to 1 on TabPage4, then checks both the wizard's reported state and
''' that parameter 11 on the actuator becomes 1.
''' </summary>
Public Class MaxautoWizzardTests
    <Fact>
    Public Sub TheMaxautoWizardOpensFromTheMenuAndItsSetButtonWritesTheRotationSense()
        Using act As New Actuator("ID=7,135732", " 11 : 0", " 20 : 12345", " 21 : 42", "V19=&H300", "V24=1400")
            Dim m As Main = StartMain("COM=" & act.Port, "showWizzard=0")
            Try
                Dim state As String = Nothing
                OnDialog = Sub(f)
                               Dim w As MaxautoWizzard = TryCast(f, MaxautoWizzard)
                               ' Other dialogs are skipped, and Tag makes the steps run only once
                               ' for the wizard.
                               If w Is Nothing OrElse w.Tag IsNot Nothing Then Return
                               w.Tag = "run"
                               ' Außerhalb des Watch-Ticks, damit Watch während des Klicks weiter tickt.
                               w.BeginInvoke(New MethodInvoker(Sub()
                                                                   ' Waits for the timer status OK before switching
                                                                   ' pages and clicking.
                                                                   Wait(20000, Function() w.fmTimerStatus.Text = "OK")
                                                                   w.lbTabPage.SelectedTab = w.TabPage4
                                                                   w.fmPotiSinn.Value = 1
                                                                   w.SetRot.PerformClick()
                                                                   state = w.StatePotiSinn.Text
                                                                   w.Close()
                                                               End Sub))
                           End Sub
                m.mMaxauto.PerformClick()
                Assert.Equal("OK", state)
                Assert.Equal(1, act.Parameter(11))
            Finally
                StopMain()
            End Try
        End Using
    End Sub
End Class
