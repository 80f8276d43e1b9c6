Imports System.IO.Ports
Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws every received element onto Panel1 and adds, removes, moves and enables each
    ''' element's force controls. Must run on the UI thread, as it changes controls.
    ''' </summary>
    Private Sub Sub_DrawData()
        Dim VshiftUp As Integer = 0

        'Check if scrollbar value must be set to minimum.
        If ElementsStat.nTotal <> ElementsStat.nTotalOld Then
            ' Resets the view to the top each time the element count changes. This happens before
            ' Maximum is recomputed below.
            VScrollBar1.Value = VScrollBar1.Minimum
        End If

        ' Without a license, or with few elements, there is no scrollbar and VshiftUp stays 0.
        ' Rows below the panel height fall outside the bitmap.
        If (Release.license.IsLicensed() And (ElementsStat.nTotal > ThresholdScrollBarVisibility)) Then
            VScrollBar1.Minimum = 0
            ' For example, 25 elements, a threshold of 15 and a span of 10 give Maximum 100.
            VScrollBar1.Maximum = (ElementsStat.nTotal - ThresholdScrollBarVisibility) * ScrollbarValueSpan
            VScrollBar1.Visible = True
            VScrollBar1.Enabled = True
            ' Each scroll unit moves the content up 2 pixels, so a scroll value of 40 draws every
            ' row 80 pixels higher.
            VshiftUp = -1 * (VScrollBar1.Value * 2)
        Else
            VScrollBar1.Minimum = 0
            VScrollBar1.Maximum = 100
            VScrollBar1.Visible = False
            VScrollBar1.Enabled = False
        End If

        'Set the position of  Text, line and Edit Box.
        Dim VPositionRelative As Integer = 5 + VshiftUp
        Const HPositionRelative As Integer = 10
        ' Row pitch is 28 pixels, with the underline 20 pixels below the top of the row.
        Const VSpacePixel As Integer = 20 + 8
        Const VpositionText As Integer = 20
        ' The edit controls sit 1 or 3 pixels above the row top so they line up with the drawn
        ' text.
        Const VpositionEdit As Integer = -1
        Const VpositionButtonForce As Integer = -3
        Const Column1 As Integer = 130  'set the left  of the foce button
        Const Column2 As Integer = 220
        Const Column3 As Integer = 175
        Const ElementsStatList_Width As Integer = 550
        Const ElementsRectangle_Width As Integer = 15
        Const ElementsRectangle_Height As Integer = 15

        'Create a new pen.
        Dim blackPen As New System.Drawing.Pen(System.Drawing.Color.Black, 1)

        'Create a new pen.
        Dim blackPen2 As New System.Drawing.Pen(System.Drawing.Color.Black, 2)

        'Create a new font.
        Dim fontNewText As New System.Drawing.Font("Calibri", 10, FontStyle.Bold)

        'Create a new Black filler
        Dim FontBrushBlack = New SolidBrush(Color.Black)

        'Create  GrayFiller
        Dim GrayFiller = New SolidBrush(Color.LightGray)

        'Create  Green Filler
        Dim GreenFiller = New SolidBrush(Color.FromArgb(0, 192, 0))

        'Create  Red Filler
        Dim RedFiller = New SolidBrush(Color.Red)

        'Create the bitmap (hide work canvas)
        Dim bitmap1 = New Bitmap(Panel1.Width, Panel1.Height)
        ' Everything is drawn on an off-screen bitmap first and copied to the panel in one step to
        ' avoid flicker.
        Dim canvas = Graphics.FromImage(bitmap1)
        'clear bitmap (defaul system form background color)
        canvas.Clear(Color.FromArgb(240, 240, 240))

        'draw all array elements from the top to the botton
        ' avoid r flickering hide re-writting elements edit textbox and force button
        ' the condition for the to hide the force button is that runtime data does not change
        If (VScrollBar1.Value = VScrollBar1_Value_Old) And (GlobalVar.ErrorOpenPortDetected = False) And (GlobalVar.ErrorScanDetected = False) And (GlobalVar.FlagPauseApplicationExternal = False) And (GlobalVar.FlagPauseApplicationInternal = False) Then
            For xa = 0 To ArrayElements.Length - 1
                ArrayElements(xa).ForceEditTextBox.Visible = True
                ArrayElements(xa).ForceEditCheckBox.Visible = True
                ArrayElements(xa).ForceButton.Visible = True
            Next
        Else
            For xa = 0 To ArrayElements.Length - 1
                ArrayElements(xa).ForceEditTextBox.Visible = False
                ArrayElements(xa).ForceEditCheckBox.Visible = False
                ArrayElements(xa).ForceButton.Visible = False
            Next
        End If

        ' With no elements counted nothing is drawn, but the button states below are still updated
        ' for every array entry.
        If ElementsStat.nTotal > 0 Then
            ' draw array elements
            For xa = 0 To ArrayElements.Length - 1
                ' While the port is open every element takes a row. When it is closed, no row is
                ' drawn or advanced.
                If SerialPort.IsOpen Then
                    Select Case ArrayElements(xa).Type
                        ' A _none element has no controls and draws nothing, but still takes a
                        ' row.
                        Case cRxElement.TypeRxElement._none
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                            End If
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                            End If
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                            End If
                            ' Clearing the text leaves the force button disabled by the loop at
                            ' the end of this method.
                            ArrayElements(xa).ForceEditTextBox.Text = ""
                        Case cRxElement.TypeRxElement._Bool
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                            End If
                            ' On a scan error nothing is drawn for this row. The block below
                            ' strips its controls.
                            If Not GlobalVar.ErrorScanDetected Then
                                '-----------------------------------
                                'draw text descrition to the array
                                canvas.DrawString(ArrayElements(xa).Name, fontNewText, FontBrushBlack, New Point(HPositionRelative, VPositionRelative))
                                'draw rectangle that contains check box
                                canvas.DrawRectangle(blackPen2, New Rectangle(HPositionRelative + Column2, VPositionRelative, ElementsRectangle_Width, ElementsRectangle_Height))
                                ' Only the exact value "False" draws grey. Any other value,
                                ' including an empty one, draws green.
                                If ArrayElements(xa).Value = "False" Then
                                    canvas.FillRectangle(GrayFiller, New Rectangle(HPositionRelative + Column2, VPositionRelative, ElementsRectangle_Width, ElementsRectangle_Height))
                                Else
                                    canvas.FillRectangle(GreenFiller, New Rectangle(HPositionRelative + Column2, VPositionRelative, ElementsRectangle_Width, ElementsRectangle_Height))
                                End If
                                canvas.DrawLine(blackPen, New Point(HPositionRelative, VPositionRelative + VpositionText), New Point(HPositionRelative + ElementsStatList_Width, VPositionRelative + VpositionText))

                                ' Add checkbox to the control panel
                                If Not ArrayElements(xa)._ReadOnly Then
                                    If Not Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                        Panel1.Controls.Add(ArrayElements(xa).ForceEditCheckBox)
                                    End If
                                    ' Add force button to the control panel
                                    If Not Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                        Panel1.Controls.Add(ArrayElements(xa).ForceButton)
                                    End If
                                End If
                            End If
                            'Remove checkbox if the programm scan detceted something wrong
                            If GlobalVar.ErrorScanDetected Or ArrayElements(xa)._ReadOnly Then
                                If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                    Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                                End If
                                'Remove forbutton if the programm scan detceted something wrong
                                If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                    Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                                End If
                            End If


                        ' Numeric and character types are forced through the textbox instead of
                        ' the checkbox.
                        Case cRxElement.TypeRxElement._Char, cRxElement.TypeRxElement._Byte, cRxElement.TypeRxElement._Int, cRxElement.TypeRxElement._UnsignedInt, cRxElement.TypeRxElement._Long, cRxElement.TypeRxElement._UnsignedLong, cRxElement.TypeRxElement._Float, cRxElement.TypeRxElement._AChar
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                            End If
                            If Not GlobalVar.ErrorScanDetected Then
                                'draw text description
                                canvas.DrawString(ArrayElements(xa).Name, fontNewText, FontBrushBlack, New Point(HPositionRelative, VPositionRelative))
                                canvas.DrawString(ArrayElements(xa).Value, fontNewText, FontBrushBlack, New Point(HPositionRelative + Column2, VPositionRelative))
                                canvas.DrawLine(blackPen, New Point(HPositionRelative, VPositionRelative + VpositionText), New Point(HPositionRelative + ElementsStatList_Width, VPositionRelative + VpositionText))
                                ' Add force textbox to the control panel
                                If Not ArrayElements(xa)._ReadOnly Then
                                    If Not Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                        Panel1.Controls.Add(ArrayElements(xa).ForceEditTextBox)
                                    End If
                                    ' Add force button to the control panel
                                    If Not Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                        Panel1.Controls.Add(ArrayElements(xa).ForceButton)
                                    End If
                                End If
                            End If
                            'Remove force textbox if the programm scan detceted something wrong
                            If GlobalVar.ErrorScanDetected Or ArrayElements(xa)._ReadOnly Then
                                If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                    Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                                End If
                                'Remove forbutton if the programm scan detceted something wrong
                                If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                    Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                                End If
                            End If

                        ' Flash strings are display only and never get force controls.
                        Case cRxElement.TypeRxElement._FlashString
                            ' Remove Checkbox and Textbox insertion if element is flash
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                            End If
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                            End If
                            ' Remove force button if element is flash
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                            End If
                            If Not GlobalVar.ErrorScanDetected Then
                                'draw text description
                                canvas.DrawString(ArrayElements(xa).Name, fontNewText, FontBrushBlack, New Point(HPositionRelative, VPositionRelative))
                                canvas.DrawString(ArrayElements(xa).Value, fontNewText, FontBrushBlack, New Point(HPositionRelative + Column2, VPositionRelative))
                                canvas.DrawLine(blackPen, New Point(HPositionRelative, VPositionRelative + VpositionText), New Point(HPositionRelative + ElementsStatList_Width, VPositionRelative + VpositionText))
                            End If
                        Case cRxElement.TypeRxElement._Text
                            'If element is a text string
                            ' Remove Checkbox and Textbox insertion
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                            End If
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                            End If
                            ' Remove force button if element is text
                            If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                                Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                            End If
                            ' Text rows have no name column; the value is drawn at the left edge.
                            ' A value equal to CodeStreamEmptySpace draws nothing but still takes
                            ' a row.
                            If Not GlobalVar.ErrorScanDetected Then
                                '-----------------------------------
                                If ArrayElements(xa).Value <> Settings.Active.Decoder.CodeStreamEmptySpace Then
                                    'draw text description
                                    canvas.DrawString(ArrayElements(xa).Value, fontNewText, FontBrushBlack, New Point(HPositionRelative, VPositionRelative))
                                    canvas.DrawLine(blackPen, New Point(HPositionRelative, VPositionRelative + VpositionText), New Point(HPositionRelative + ElementsStatList_Width, VPositionRelative + VpositionText))
                                End If
                            End If
                    End Select


                    ' Move foce edit box and button to follow the VPosition relative
                    ArrayElements(xa).ForceEditCheckBox.Location = New Point(HPositionRelative + Column2 + Column3, VPositionRelative + VpositionEdit)
                    ' The checkbox and the textbox share the same x position (10 + 220 + 175 =
                    ' 405). Only the one that suits the element type stays in the panel.
                    ArrayElements(xa).ForceEditTextBox.Location = New Point(HPositionRelative + Column2 + Column3, VPositionRelative + VpositionButtonForce)
                    ' Controls are moved even when they are not in the panel. The row then
                    ' advances for every element, including _none rows, rows skipped on a scan
                    ' error and blank text rows.
                    ArrayElements(xa).ForceButton.Location = New Point(HPositionRelative + Column2 + Column3 + Column1, VPositionRelative + VpositionButtonForce)
                    ' Increae VPosition relative fot the next element
                    VPositionRelative = VPositionRelative + VSpacePixel
                Else
                    ' With the port closed, all force controls are removed and the typed text is
                    ' dropped.
                    If Panel1.Controls.Contains(ArrayElements(xa).ForceEditTextBox) Then
                        Panel1.Controls.Remove(ArrayElements(xa).ForceEditTextBox)
                    End If
                    If Panel1.Controls.Contains(ArrayElements(xa).ForceEditCheckBox) Then
                        Panel1.Controls.Remove(ArrayElements(xa).ForceEditCheckBox)
                    End If
                    If Panel1.Controls.Contains(ArrayElements(xa).ForceButton) Then
                        Panel1.Controls.Remove(ArrayElements(xa).ForceButton)
                    End If
                    ArrayElements(xa).ForceEditTextBox.Text = ""
                End If
            Next

        End If

        'Enable force bottom according to the presence of a text on the relatite textbox
        For xa = 0 To ArrayElements.Length - 1
            ' A Bool force button is always enabled because the checkbox always holds a value. The
            ' other types need text in the textbox first. Each My.Resources image is a new copy, so
            ' the button's previous one is released once it holds the next.
            Dim OldImage As Image = ArrayElements(xa).ForceButton.Image
            If ArrayElements(xa).Type = cRxElement.TypeRxElement._Bool Then
                ArrayElements(xa).ForceButton.Enabled = True
                ArrayElements(xa).ForceButton.Image = My.Resources.thunder20x20
            Else
                If ArrayElements(xa).ForceEditTextBox.Text = "" Then
                    ArrayElements(xa).ForceButton.Enabled = False
                    ArrayElements(xa).ForceButton.Image = My.Resources.thunder20x20_grey
                Else
                    ArrayElements(xa).ForceButton.Enabled = True
                    ArrayElements(xa).ForceButton.Image = My.Resources.thunder20x20
                End If
            End If
            OldImage.Dispose()
        Next

        'Update System variables
        VScrollBar1_Value_Old = VScrollBar1.Value
        ' Stores the count so the reset above runs once per change in the number of elements.
        ElementsStat.nTotalOld = ElementsStat.nTotal

        'Clear if serial port is closed
        If Not SerialPort.IsOpen Then
            ' With the port closed, the finished drawing is wiped to the background colour, so the
            ' panel shows blank.
            canvas.Clear(Color.FromArgb(240, 240, 240))
        End If

        '-----------------------
        'Show the drawing cancas
        Dim drawing = Me.Panel1.CreateGraphics()
        ' Anything drawn through CreateGraphics is not kept by the panel. A repaint of Panel1
        ' erases it until this method runs again.
        drawing.DrawImage(bitmap1, New Point(0, 0))
        '----------------------
        For Each resource As IDisposable In New IDisposable() {drawing, canvas, bitmap1, blackPen, blackPen2, fontNewText, FontBrushBlack, GrayFiller, GreenFiller, RedFiller}
            resource.Dispose()
        Next

    End Sub

End Class
