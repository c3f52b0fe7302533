''' <summary>
''' Program-wide shared state: the cmd channel list searched by the R key, the mute and digit-mode
''' flags the key handlers toggle, and _sourceurl, which CheckUpdate fills.
''' </summary>
Module modVariable
    Public frmLoaded As Boolean
    Public cmd() As clsChannelsGenerate
    Public chk() As clsCheckbox
    Public _multiPush As Boolean
    Public _mute As Boolean
    Public _keyDownDone As Boolean
    Public _firstLoad As Boolean
    Public _completeload As Boolean
    Public _returnChannel As String
    Public _aboutOption As String
    Public _caVol As Integer
    Public _sourceurl As String = ""
    Public _currentPlayChannel As String = ""
    Public _twoDigits As String = ""
    Public _CurrentPanel As String = "Remote"
    Public _labelTicks As Integer = 0
End Module
