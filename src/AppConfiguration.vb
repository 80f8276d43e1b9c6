''' <summary>
''' Fields declared without As are Object and hold boxed Boolean flags.
''' </summary>
Public Module AppConfiguration
    'General Program settings
    Public VISIBLE_INFO_RELEASE = True
    Public RESOLVE_EXCEPTION = True
    'Debug Purposes
    Public FORCE_PANELDRAW = False
    Public CREATE_DUMMY_SERIALPORT = False
End Module
