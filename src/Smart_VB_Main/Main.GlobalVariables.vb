Imports System.IO.Ports

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'global variables:
    'comm as serialClass
    'fmStatus as Status
    'fmSmart as Smart
    'fmHistory as History
    'fmInfo as Info
    'myStandardPath As String
    'myCOM As String
    'myCommSpeed As integer
    'myLogfile As Byte
    'myLanguage as string
    'xStatus as integer
    'yStatus as integer
    'xSmart as integer
    'ySmart as integer
    'xHistory as integer
    'yHistory as integer
    'xInfo as integer
    'yInfo as integer
    'showWizzard as integer
    'mySerialNo as long
    'myUserCode As integer
    'mySmartcodeVisible As byte
    'myFabNoVisible As byte
    'myElFabNoVisible As byte
    'myElCodeVisible As byte
    'myElSerieVisible As byte
    'mySystemParameter1Visible As byte
    'mySystemParameter3Visible As byte
    'mySystemParameter4Visible As byte
    'myHistoryFullVisible As byte
    'myParameterListVisible As byte
    'myWizzardVisible As byte
    'myCustomerWizzardTransferAllParameter As byte
    'myMaxautoWizzardVisible As byte
    'mySmartCodeGenerateVisible As byte

End Class
End Namespace
