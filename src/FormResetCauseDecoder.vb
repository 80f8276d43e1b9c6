''' <summary>
''' Shows a value from 0 to 15, typed into a text box, as four check boxes, one per bit, and lets
''' the user edit it from either side. The text is the only shared state. Typing raises TextChanged,
''' which checks the text and calls DecodeMCUSR to set the boxes. Clicking a box adds or subtracts
''' that bit's weight in the text, which raises TextChanged again and decodes the boxes anew. Text
''' that is not a number, or is out of range, clears and disables the boxes through DisableChecks.
''' </summary>
Public Class FormResetCauseDecoder
    Private Sub TextMCUSR_TextChanged(sender As Object, e As EventArgs) Handles TextMCUSR.TextChanged
        ' Empty text decodes as zero, so the boxes stay enabled and all cleared rather than
        ' disabled.
        If TextMCUSR.Text = "" Then
            DecodeMCUSR(0)
        ElseIf Not IsNumeric(TextMCUSR.Text) Then
            DisableChecks()
        ElseIf CDbl(TextMCUSR.Text) > 15 Then
            DisableChecks()
        ElseIf CDbl(TextMCUSR.Text) < 0 Then
            DisableChecks()
        Else
            ' For example, "10" is binary 1010, so boxes 1 and 3 end up checked.
            DecodeMCUSR(CInt(TextMCUSR.Text))
        End If
    End Sub

    Private Sub DisableChecks()
        CheckMCUSR0.Checked = False
        CheckMCUSR1.Checked = False
        CheckMCUSR2.Checked = False
        CheckMCUSR3.Checked = False
        CheckMCUSR0.Enabled = False
        CheckMCUSR1.Enabled = False
        CheckMCUSR2.Enabled = False
        CheckMCUSR3.Enabled = False
    End Sub

    Private Sub DecodeMCUSR(MCUSRValue As Integer)
        ' Enabling first undoes any earlier DisableChecks before each box tests its own bit mask.
        CheckMCUSR0.Enabled = True
        CheckMCUSR1.Enabled = True
        CheckMCUSR2.Enabled = True
        CheckMCUSR3.Enabled = True
        CheckMCUSR0.Checked = (MCUSRValue And 1) <> 0
        CheckMCUSR1.Checked = (MCUSRValue And 2) <> 0
        CheckMCUSR2.Checked = (MCUSRValue And 4) <> 0
        CheckMCUSR3.Checked = (MCUSRValue And 8) <> 0
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub CheckMCUSR0_Click(sender As Object, e As EventArgs) Handles CheckMCUSR0.Click
        ' Click fires after Checked has toggled, so Checked holds the new state: the bit's weight
        ' is added when set and subtracted when cleared. For example, with text "5", checking box
        ' 1 gives "7".
        If CheckMCUSR0.Checked Then
            If IsNumeric(TextMCUSR.Text) Then
                TextMCUSR.Text = CInt(TextMCUSR.Text) + 1
            Else
                ' Non-numeric text starts from this bit's weight alone.
                TextMCUSR.Text = 1
            End If
        Else
            TextMCUSR.Text = CInt(TextMCUSR.Text) - 1
        End If
    End Sub

    Private Sub CheckMCUSR1_Click(sender As Object, e As EventArgs) Handles CheckMCUSR1.Click
        If CheckMCUSR1.Checked Then
            If IsNumeric(TextMCUSR.Text) Then
                TextMCUSR.Text = CInt(TextMCUSR.Text) + 2
            Else
                TextMCUSR.Text = 2
            End If
        Else
            TextMCUSR.Text = CInt(TextMCUSR.Text) - 2
        End If
    End Sub

    Private Sub CheckMCUSR2_Click(sender As Object, e As EventArgs) Handles CheckMCUSR2.Click
        If CheckMCUSR2.Checked Then
            If IsNumeric(TextMCUSR.Text) Then
                TextMCUSR.Text = CInt(TextMCUSR.Text) + 4
            Else
                TextMCUSR.Text = 4
            End If
        Else
            TextMCUSR.Text = CInt(TextMCUSR.Text) - 4
        End If
    End Sub

    Private Sub CheckMCUSR3_Click(sender As Object, e As EventArgs) Handles CheckMCUSR3.Click
        If CheckMCUSR3.Checked Then
            If IsNumeric(TextMCUSR.Text) Then
                TextMCUSR.Text = CInt(TextMCUSR.Text) + 8
            Else
                TextMCUSR.Text = 8
            End If
        Else
            TextMCUSR.Text = CInt(TextMCUSR.Text) - 8
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' A failed launch is swallowed, so clicking the link never raises an error on the
            ' form.
            System.Diagnostics.Process.Start(LinkLabel1.Text)
        Catch
            ' Even if error returns nothing
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start(LinkLabel2.Text)
        Catch
            ' Even if error returns nothing
        End Try
    End Sub

    Private Sub TextMCUSR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextMCUSR.KeyPress
        ' Only Backspace (code 8) and the digits 0 to 9 (codes 48 to 57) get through, and marking
        ' any other key as handled drops it.
        If Convert.ToInt32(e.KeyChar) <> 8 Then
            If Convert.ToInt32(e.KeyChar) < 48 Or
          Convert.ToInt32(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
