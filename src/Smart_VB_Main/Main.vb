Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.IO

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Declare Function GetVolumeInformation Lib "kernel32.dll" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByVal lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Long, ByVal lpFileSystemFlags As Long, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Long) As Long

    Dim comm As serialClass = New serialClass
    Private TransferCount As Integer
    Private TransferSpalte As Integer
    Private TransferQuick As Integer

    Private Shared IRDAOK As Byte = 1
    Private Shared IRDAFailed As Byte = 0
    Private LongId As Integer
    Private ShortId As Integer
    Public Shared Firmware_Smartcodes As Integer = 1400
    Private FabNoL As Integer
    Private FabNoH As Integer
    Private ElFabNoL As Integer
    Private ElFabNoH As Integer
    Private ElSerie1 As Integer
    Private ElSerie2 As Integer
    Private ElSerie3 As Integer
    Private ElSerie4 As Integer
    Private ElCodeL As Integer
    Private ElCodeH As Integer
    Private Firmware As Double
    Private BFirmware As Double
    Private SerialSMART As String

    ''' <summary>
    ''' The sub forms are created once with Main and then reused for the whole session instead of
    ''' being rebuilt each time they are shown.
    ''' </summary>
    Private fmStatus As Status = New Status()               ' Formular Status wird initialisiert
    Private fmSmart As Smart = New Smart()                  ' Formular Smart wird initialisiert
    Private fmHistory As History = New History()            ' Formular History wird initialisiert
    Private fmParameterList As ParameterList = New ParameterList()
    Private fmInfo As Info = New Info()                     ' Formular Info wird initialisiert
    Private fmTranferWizzard As TransferWizzard = New TransferWizzard

    ' deklaration of Parameterlist with Values, Values types and Value Units
    ' Rows:
    '                 Array       control value
    '                 Element    received    send
    '                 0          0           -
    '                 1          200         -
    '                 2          202         102
    '                 3          203         103
    '                           etc
    ' Attention:
    ' start value is 0, so don't use row 0    pl(1,0)
    '
    '
    ' same for all variants
    '
    ' columns
    ' Array     type of variable    value
    ' Element   0 where is form     8bit. 16bit lower      16bit higher
    '       Array       Spinner Value     Value Unit      V0.0ff
    '       Element     0x01              ?               0x02            ? description for type
    '        0          0                 0               0               0
    '        1          1                 201             0               1           Label  HB1
    '        2          2                 202             0               1           Label  Default
    '        3          1                 203             0               2           Input
    '        4          3                 204             0               3           List to select items
    '        5          -1                ?               ?               2           o=Label; 1=Button TestMode/Parameter; 2=Button Text; 3=Text
    '        6          3                 205             0               4
    '        7          1                 206             0               5
    '        8          5                 207             0               6
    Public pL(301, 4) As Integer

    ' variants values
    ' storage of values when reading from actuator
    ' Array .. unit        store Values when read from valve
    ' Element .. order forced
    ' start with 0, so don't use 0
    Public VerVal(100) As String
    ''' <summary>
    ''' Like VerVal, these arrays are declared by upper bound, so indices 0 to 100 are valid (101
    ''' slots). The two-dimensional ones hold 101 x 101 entries. Index 0 is left unused, as noted
    ''' above.
    ''' </summary>
    Public VerID(100) As Integer
    Public VerBez(100) As String
    Public VerType(100) As Integer
    Public VerStd(100) As Integer
    Public VerValBez(100, 100) As String
    Public VerValID(100, 100) As Integer


    ''' <summary>
    ''' Declared by upper bound, so this holds 301 bytes, indices 0 to 300.
    ''' </summary>
    Private ap(300) As Byte
    ''' <summary>
    ''' These control values are distinct powers of two (1, 2, 4, 8, 16), so any combination can be
    ''' stored in one Integer and each bit tested on its own. For example, 2 Or 16 = 18.
    ''' </summary>
    Private oldAc As Integer = 1        ' Steuerung Senden der Parameter
    Private newAc As Integer = 2        ' Steuerung Senden der Paramter
    Private newSt As Integer = 4        ' Steuerung Senden der Paramter
    Private newEl As Integer = 8        ' Steuerung Senden der Paramter
    Private cuPar As Integer = 16       ' Steuerung Senden der Paramter

    Private myFileName As String        ' Actuator Parameter Filename
    Private myStandardPath As String    ' Parth for Actuator Files
    Private myCOM As String             ' COM Port for PC
    Private myCommSpeed As Integer      ' CommSpeed for communication port; take take from SMART and perhaps takt mode 255=all others
    Private myLogfile As Byte           ' Path + FileName for Logfile
    Private LogfileStreamWriter As StreamWriter = Nothing ' Logfile StreamWriter declaration
    Private intProgress As Integer      ' Progress Bar State
    Private myLanguage As String        ' initial laguage setting at program start

    Private xStatus As Integer          ' Store last location of STatus Window
    Private yStatus As Integer
    Private xSmart As Integer           ' Store last location of SMART Window
    Private ySmart As Integer
    Private xHistory As Integer         ' Store last location of HISTORY Window
    Private yHistory As Integer
    Private xInfo As Integer            ' Store last location of INFO Window
    Private yInfo As Integer
    Private showWizzard As Integer      ' show Wizzard at complete program start

    ' for authentification
    Private mySerialNo As Long          ' store serialno from ini file
    Private myUserCode As Integer       ' store Usercode  from ini file

    Private mySmartcodeVisible As Byte
    Private myFabNoVisible As Byte
    Private myElFabNoVisible As Byte
    Private myElCodeVisible As Byte
    Private myElSerieVisible As Byte
    Private mySystemParameter1Visible As Byte
    Private mySystemParameter3Visible As Byte
    Private mySystemParameter4Visible As Byte
    Private myHistoryFullVisible As Byte
    Private myParameterListVisible As Byte
    Private myWizzardVisible As Byte
    Private myCustomerWizzardTransferAllParameter As Byte
    Private myMaxautoWizzardVisible As Byte
    Public mySmartCodeGenerateVisible As Byte
    Friend WithEvents mLang4 As System.Windows.Forms.MenuItem
    Friend WithEvents mFile As System.Windows.Forms.MenuItem
    Friend WithEvents mMaxauto As System.Windows.Forms.MenuItem
    Friend WithEvents mLang5 As System.Windows.Forms.MenuItem

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for dialogs such as the print and file
    ''' dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' My.Forms.Main is the default instance. Touching it for the first time runs the
        ' constructor, including the ini load and the language setup.
        Application.Run(My.Forms.Main)
    End Sub

    ''' <summary>
    ''' Field initialisers run right after MyBase.New, so fmSmart, fmHistory and fmInfo already
    ''' exist when this constructor calls their Beschriftung methods.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        LoadIniFile()
        LogfileOpen()

        ' Any code other than the five supported ones falls back to "en". A missing setting
        ' (Nothing) also fails every comparison, so it ends up as "en" too. This means the Select
        ' below always sets a culture.
        If myLanguage <> "de" And myLanguage <> "en" And myLanguage <> "cs" And myLanguage <> "es" And myLanguage <> "hu" Then
            myLanguage = "en"
        End If

        ' CurrentUICulture has to be set before the Beschriftung calls, so every form picks up its
        ' labels in the chosen language. Adding a language means extending both the check above
        ' and this Select.
        Select Case myLanguage
            Case "de"
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de")
            Case "en"
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en")
            Case "cs"
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("cs")
            Case "es"
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("es")
            Case "hu"
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("hu")
        End Select

        SetCommSpeed()

        Beschriftung()          ' Main Forms holen die Beschriftungen
        fmSmart.Beschriftung()  ' Sub Forms holen die Beschriftung aus der Languagedatei
        fmSmart.FillItems()

        fmHistory.Beschriftung()
        fmInfo.Beschriftung()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, that is on an explicit
        ' Dispose. A finalizer call skips them and only reaches the base class.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mNew As System.Windows.Forms.MenuItem
    Friend WithEvents mOpenfromDisk As System.Windows.Forms.MenuItem
    Friend WithEvents mExit As System.Windows.Forms.MenuItem
    Friend WithEvents mActuator As System.Windows.Forms.MenuItem
    Friend WithEvents mLoadParameter As System.Windows.Forms.MenuItem
    Friend WithEvents mSafeParameter As System.Windows.Forms.MenuItem
    Friend WithEvents mExtra As System.Windows.Forms.MenuItem
    Friend WithEvents mLanguage As System.Windows.Forms.MenuItem
    Friend WithEvents mLang1 As System.Windows.Forms.MenuItem
    Friend WithEvents mLang2 As System.Windows.Forms.MenuItem
    Friend WithEvents mLang3 As System.Windows.Forms.MenuItem
    Friend WithEvents mOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mSmartcode As System.Windows.Forms.MenuItem
    Friend WithEvents mInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mAbout As System.Windows.Forms.MenuItem
    Protected WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents ST1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ST2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mSaveToDisk As System.Windows.Forms.MenuItem
    Friend WithEvents mSaveToDiskAs As System.Windows.Forms.MenuItem
    Friend WithEvents mParameterList As System.Windows.Forms.MenuItem
    Friend WithEvents mWizzard As System.Windows.Forms.MenuItem
    Friend WithEvents mRegister As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mCustomerWizzard As System.Windows.Forms.MenuItem
    Friend WithEvents MainTimer3 As System.Windows.Forms.Timer
    Friend WithEvents MainTimer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mPreview As System.Windows.Forms.MenuItem
    Friend WithEvents mPrint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mLoadParameterSingle As System.Windows.Forms.MenuItem
    Friend WithEvents mSaveParameterSingle As System.Windows.Forms.MenuItem
#End Region

End Class
End Namespace
