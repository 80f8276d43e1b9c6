''' <summary>
''' Describes one element by type, position, name and value. The constructor builds and sizes the
''' three controls used to force the element.
''' </summary>
Public Class cRxElement

    ''' <summary>
    ''' Stays _none until a type is assigned.
    ''' </summary>
    Public Type As TypeRxElement = TypeRxElement._none

    Public GlobalSeqPlace As Integer

    Public _ReadOnly As Boolean

    Public Name As String

    Public Value As String

    ' controls for force variable
    Public ForceButton As New Button

    Public ForceEditCheckBox As New CheckBox
    Public ForceEditTextBox As New Windows.Forms.TextBox

    Public Enum TypeRxElement
        _none
        _Bool
        _Byte
        _Int
        _UnsignedInt
        _Long
        _UnsignedLong
        _Float
        _Char
        _AChar
        _FlashString
        _Text
    End Enum

    Sub New()

        ' style ForceButton
        ForceButton.Size = New Size(20, 20)
        ' The button shows a 20 by 20 image resource, which matches the button size.
        ForceButton.Image = My.Resources.thunder20x20

        ' style ForceEditCheckBox
        ForceEditCheckBox.Size = New Size(20, 20)

        ' style ForceEditTextBox
        ForceEditTextBox.AutoSize = False
        ForceEditTextBox.Size = New Size(120, 20)


    End Sub

End Class
