''' <summary>
''' Holds the release text fields shown about the program, and one shared _cLicense instance created
''' at module load.
''' </summary>
Public Module Release
    Public data As String = "03 February 2022"
    Public version As String = "v5.0.4"
    Public title As String = "Embedded Platform Serial Watch Decoder"
    Public author As String = "Jane D."
    Public otherinfo As String = ""
    Public optionalcomments As String = ""
    Public email As String = "jane.doe@mail.example"

    Public license As New _cLicense()
End Module
