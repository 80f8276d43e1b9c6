''' <summary>
''' Two cSettings instances; the force handlers read their encoder delimiters from Active.
''' </summary>
Public Module Settings
    Public Active As New cSettings()
    Public Edit As New cSettings()
End Module
