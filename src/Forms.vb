''' <summary>
''' Creates each dialog once at module load, so every ShowDialog call reuses the same instance.
''' </summary>
Public Module Forms
    Public FormSettings = New FormSettings()
    Public FormAdvancedMonitor = New FormAdvancedMonitor()
    Public FormResetCauseDecoder = New FormResetCauseDecoder()
    Public FormLicense = New FormLicense()
    Public FormLicenseRequest = New FormLicenseRequest()
    Public AboutBox = New AboutBox()
End Module
