''' <summary>
''' Shows the release data of the Release module.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The label is filled on each load with the title, a blank line, then one line each for
        ' version, date, author and e-mail.
        LabelAbout.Text = Release.title & vbCrLf & vbCrLf &
            "Version: " & Release.version & vbCrLf &
            "Date: " & Release.data & vbCrLf &
            "Author: " & Release.author & vbCrLf &
            "E-mail: " & Release.email
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
