' Writes the program's settings to smart.ini in the user's local application data folder, one
' key=value line each. File.CreateText truncates any earlier file, so every call rewrites the
' whole set. SecuritySettings calls it to store a corrected comm speed.
Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub CreateIniFile()
        Dim inifile As System.IO.StreamWriter = Nothing
        ' The error text is looked up through this resource manager, so it appears in whatever UI
        ' culture the language menu last set.
        Dim mlang As New System.Resources.ResourceManager(GetType(Dictionary))
        Try
            inifile = System.IO.File.CreateText(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\smart.ini")
            inifile.WriteLine("sPath=" & myStandardPath)
            inifile.WriteLine("COM=" & myCOM)
            inifile.WriteLine("CommSpeed=" & Format(myCommSpeed, "0"))
            inifile.WriteLine("SerialNo=" & Format(mySerialNo, "0"))
            inifile.WriteLine("Language=" & myLanguage)
            inifile.WriteLine("xStatus=" & Format(fmStatus.Left), "0")
            inifile.WriteLine("yStatus=" & Format(fmStatus.Top), "0")
            inifile.WriteLine("xSmart=" & Format(fmSmart.Left), "0")
            inifile.WriteLine("ySmart=" & Format(fmSmart.Top), "0")
            inifile.WriteLine("xHistory=" & Format(fmHistory.Left), "0")
            inifile.WriteLine("yHistory=" & Format(fmHistory.Top), "0")
            inifile.WriteLine("xInfo=" & Format(fmInfo.Left), "0")
            inifile.WriteLine("yInfo=" & Format(fmInfo.Top), "0")
            inifile.WriteLine("showWizzard=" & Format(showWizzard), "0")
            inifile.WriteLine("Logfile=" & Format(myLogfile, "0"))
            ' BluetoothEnabled is stored as 1 or 0, not as True or False.
            If comm.BTActive = True Then
                inifile.WriteLine("BluetoothEnabled=" & Format(1, "0"))
            Else
                inifile.WriteLine("BluetoothEnabled=" & Format(0, "0"))
            End If
            inifile.Flush()
        Catch ex As Exception
            MsgBox(mlang.GetString("CreateIniFileError"))
        Finally
            ' The writer is closed here so the file handle is released even when a write fails;
            ' the Nothing check covers CreateText itself throwing before the writer exists.
            If Not inifile Is Nothing Then
                inifile.Close()
            End If
        End Try

    End Sub
End Class
End Namespace
