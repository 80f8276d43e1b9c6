''' <summary>
''' Covers the force editors of decoded elements. Key presses are replayed through each text box's
''' OnKeyPress filter, and force buttons are clicked through ButtonForce_Clicked, with the text
''' captured from the port. Frames take the form &lt;letter:id:value&gt;, where the letter follows
''' the variable type and the id is the digits after the type code, so ac2 forces as
''' &lt;i:2:...&gt;.
''' </summary>
Public Class ForceTests

    ''' <summary>
    ''' A refused key is marked Handled. An accepted key is inserted at the caret, replacing any
    ''' selection, as the box itself would do.
    ''' </summary>
    Private Shared Function Typed(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        CallPrivate(box, "OnKeyPress", e)
        If Not e.Handled Then box.SelectedText = key
        Return Not e.Handled
    End Function

    Private Shared Function Force(form As FormSerialWatchDecoder, element As cRxElement) As String
        Clear()
        CallPrivate(form, "ButtonForce_Clicked", element.ForceButton, EventArgs.Empty)
        Return ReceivedText()
    End Function

    <Fact>
    Public Sub TypingIsFilteredAndTheForceFrameHoldsWhatTheTypeAllows()
        Using form = NewMainForm()
            OpenPort(form)
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;aa1;led;0;0;'gg1;ac2;speed;123;0;'gg2;ag3;temp;1.5;0;'")
            Dim elements As cRxElement() = GetField(form, "ArrayElements")
            Dim speed = elements(1).ForceEditTextBox
            ' In -x-400000 the letter, the second minus and the sixth digit are refused, leaving
            ' -40000. That value is out of Int range, and the force frame clamps it to -32768.
            Assert.Equal({True, False, False, True, True, True, True, True, False},
                         "-x-400000".Select(Function(c) Typed(speed, c)).ToArray())
            Assert.Equal("-40000", speed.Text)
            Assert.Equal("<i:2:-32768>", Force(form, elements(1)))

            elements(0).ForceEditCheckBox.Checked = True
            Assert.Equal("<b:1:1>", Force(form, elements(0)))

            Dim temp = elements(2).ForceEditTextBox
            ' A second decimal point is refused, and a lone minus forces as 0.
            Assert.Equal({True, True, True, True, False}, "-1.2.".Select(Function(c) Typed(temp, c)).ToArray())
            Assert.Equal("<f:3:-1.2>", Force(form, elements(2)))
            temp.Text = "-"
            Assert.Equal("<f:3:0>", Force(form, elements(2)))
        End Using
    End Sub

    <Fact>
    Public Sub PastedFractionOrHugeNumberIsRoundedAndClamped()
        Using form = NewMainForm()
            OpenPort(form)
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;ab1;duty;1;0;'gg1;ac2;speed;123;0;'gg2;ae3;pos;1;0;'")
            Dim elements As cRxElement() = GetField(form, "ArrayElements")
            ' Pasted text, which the key filters never see.
            elements(0).ForceEditTextBox.Text = "12.7"
            ' Text set directly skips the key filters. The Byte 12.7 rounds to 13, 5000000000
            ' clamps to the Int maximum 32767, and the Long -1234.6 rounds to -1235.
            Assert.Equal("<d:1:13>", Force(form, elements(0)))
            elements(1).ForceEditTextBox.Text = "5000000000"
            Assert.Equal("<i:2:32767>", Force(form, elements(1)))
            elements(2).ForceEditTextBox.Text = "-1234.6"
            Assert.Equal("<l:3:-1235>", Force(form, elements(2)))
        End Using
    End Sub

    <Fact>
    Public Sub FilterRulesOfEachType()
        Using form = NewMainForm()
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;ab1;a;1;0;'gg1;ad2;b;1;0;'gg2;ah3;c;x;0;'gg3;ai4;d;x;0;'")
            Dim elements As cRxElement() = GetField(form, "ArrayElements")
            Dim unsigned = elements(1).ForceEditTextBox
            ' The unsigned box takes no minus and no digit past 65535. A digit that replaces the
            ' whole selection is accepted, and so is backspace.
            Assert.False(Typed(unsigned, "-"c))
            unsigned.Text = "65535"
            Assert.False(Typed(unsigned, "1"c))
            unsigned.SelectAll()
            Assert.True(Typed(unsigned, "7"c))
            Assert.True(Typed(unsigned, ChrW(8)))

            Dim character = elements(2).ForceEditTextBox
            ' A Char box takes one character only, and a Text box takes 18 of the 19 characters
            ' typed.
            Assert.True(Typed(character, "%"c))
            Assert.False(Typed(character, "a"c))
            Dim text = elements(3).ForceEditTextBox
            Assert.Equal(18, "any text of 20 char".Count(Function(c) Typed(text, c)))

            Dim paste As New KeyEventArgs(Keys.Control Or Keys.V)
            ' Ctrl+V and Shift+Insert are suppressed in the key handler.
            CallPrivate(unsigned, "OnKeyDown", paste)
            Assert.True(paste.SuppressKeyPress)
            Dim insert As New KeyEventArgs(Keys.Shift Or Keys.Insert)
            CallPrivate(text, "OnKeyDown", insert)
            Assert.True(insert.SuppressKeyPress)
        End Using
    End Sub

    <Fact>
    Public Sub ForceWithThePortClosedShowsAnError()
        Using form = NewMainForm()
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;aa1;led;0;0;'")
            Dim elements As cRxElement() = GetField(form, "ArrayElements")
            CallPrivate(form, "ButtonForce_Clicked", elements(0).ForceButton, EventArgs.Empty)
            Assert.Equal("Error, serial port is closed", form.Label8.Text)
        End Using
    End Sub

End Class
