' Turns toolbar clicks and font combo box changes into editing and formatting actions on the
' rtfText rich text box, and fills date fields from a calendar dialog. Each button handler passes
' a command string, and sometimes a value, to ExecuteCommand, which picks the action with a Select
' Case. Commands work on the current selection, except the font combo boxes, which replace the
' whole control's font. The arrival date button opens Form_Kalender modally and copies the picked
' date back. The dispatch date button only shows an error message.
Partial Public Class Form_Details
    Inherits System.Windows.Forms.Form

    Public Sub ExecuteCommand(ByVal cmd As String, ByVal data As Object) 'Sub zur Steuerung der Menübefehle & Eigenschaften Quelltext: msdn.microsoft.com/de-de/library/7fe6xtyh
        Select Case cmd
            Case "bUndo" : rtfText.Undo()
            Case "bCut" : rtfText.Cut()
            Case "bCopy" : rtfText.Copy()
            Case "bPaste" : rtfText.Paste()
            ' Assigning an empty string to SelectedText removes the selected text, and the removal
            ' can still be undone.
            Case "bDelete" : rtfText.SelectedText = ""
            Case "bSelectAll" : rtfText.SelectAll()

            Case "bFind"
                If Not data Is Nothing Then
                    Dim txt As String = data.ToString()
                    ' The search starts just after the current selection, so with SelectionStart
                    ' 10 and SelectionLength 4 it begins at 14. A match becomes the new selection,
                    ' and repeated finds step forward. When nothing is found, Find returns -1, the
                    ' selection stays, and the search does not wrap to the start.
                    rtfText.Find(txt, rtfText.SelectionStart + rtfText.SelectionLength, RichTextBoxFinds.None)
                End If
            Case "bFindNext"
                MessageBox.Show("Not implemented yet.")
            Case "bReplace"
                MessageBox.Show("Not implemented yet.")
            ' Style And Not (Style And Bold) clears only the bold bit, so Bold|Italic (3) becomes
            ' Italic (2); the other style toggles work the same way. A selection over several
            ' fonts has no SelectionFont and is left as it is.
            Case "bBold" : If rtfText.SelectionFont Is Nothing Then Exit Select Else If rtfText.SelectionFont.Bold Then rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style And Not (rtfText.SelectionFont.Style And FontStyle.Bold)) Else rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style Or FontStyle.Bold)
            Case "bItalic" : If rtfText.SelectionFont Is Nothing Then Exit Select Else If rtfText.SelectionFont.Italic Then rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style And Not (rtfText.SelectionFont.Style And FontStyle.Italic)) Else rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style Or FontStyle.Italic)
            Case "bUnderline" : If rtfText.SelectionFont Is Nothing Then Exit Select Else If rtfText.SelectionFont.Underline Then rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style And Not (rtfText.SelectionFont.Style And FontStyle.Underline)) Else rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style Or FontStyle.Underline)
            Case "bStrikethrough" : If rtfText.SelectionFont Is Nothing Then Exit Select Else If rtfText.SelectionFont.Strikeout Then rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style And Not (rtfText.SelectionFont.Style And FontStyle.Strikeout)) Else rtfText.SelectionFont = New Font(rtfText.SelectionFont, rtfText.SelectionFont.Style Or FontStyle.Strikeout)
            Case "bAlignLeft" : rtfText.SelectionAlignment = HorizontalAlignment.Left
            Case "bAlignCenter" : rtfText.SelectionAlignment = HorizontalAlignment.Center
            Case "bAlignRight" : rtfText.SelectionAlignment = HorizontalAlignment.Right
            Case "bTextColor"
                ' A Color passed in data is applied only to the selected text. Any other value,
                ' including Nothing, is ignored.
                If Not data Is Nothing And TypeOf (data) Is Color Then
                    rtfText.SelectionColor = CType(data, Color)
                End If
        End Select
    End Sub

    'Schriftart & Schriftgröße
    Private Sub ComboBoxItem1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxItem1.SelectedIndexChanged

        ' Only the family changes, and the control's current size is kept.
        rtfText.Font = New Font(ComboBoxItem1.Text, (rtfText.Font.Size))

    End Sub
    Private Sub ComboBoxItem2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxItem2.SelectedIndexChanged
        ' Text that Single.Parse cannot read raises a FormatException here. Valid text keeps the
        ' current family and applies the new size to the whole control.
        rtfText.Font = New Font(rtfText.Font.FontFamily, Single.Parse(ComboBoxItem2.Text))
    End Sub

    Private Sub BT_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Undo.Click
        ExecuteCommand("bUndo", Nothing)
    End Sub

    Private Sub BT_Cut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Cut.Click
        ExecuteCommand("bCut", Nothing)
    End Sub

    Private Sub BT_Copy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Copy.Click
        ExecuteCommand("bCopy", Nothing)
    End Sub

    Private Sub BT_Paste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_Paste.Click
        ExecuteCommand("bPaste", Nothing)
    End Sub

    Private Sub BT_find_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_find.Click
        ' The prompt is prefilled with the selected text. InputBox returns an empty string on
        ' Cancel, so cancelling and an empty entry both skip the search.
        Dim txt As String = InputBox("Suchen:", , rtfText.SelectedText)
        If Not String.IsNullOrEmpty(txt) Then ExecuteCommand("bFind", txt)
    End Sub


    ' Datum-Datenfeld mit einer Schaltfläche versehen, um ein MonthCalendarControl anzuzeigen (advancedtextboxborder.buttoncustom)
    ' Quelltext: http://stackoverflow.com/questions/4895556/add-a-button-to-a-textbox-in-a-windows-form
    Private Sub TB_approachdt_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_approachdt.ButtonCustomClick

        ' Form_Kalender sets DialogResult to OK only when a date is picked in its calendar.
        ' Closing it any other way leaves the text field unchanged.
        Dim dlg As New Form_Kalender
        dlg.Text = LB_approachdt.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The date is written with a two-digit day and month and a four-digit year, separated
            ' by dots.
            TB_approachdt.Text = dlg.CurrentDate.ToString("dd.MM.yyyy")
            TB_approachdt.Update()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after CurrentDate has been read.
        dlg.Dispose()

    End Sub

    Private Sub TB_dispatchDT_ButtonCustomClick(ByVal sender As Object, ByVal e As EventArgs) Handles TB_dispatchDT.ButtonCustomClick

        ' The dispatch date field gets no value here. The button only shows this error message.
        MessageBox.Show("Abgang bitte nur erfassen über" & vbNewLine & "Buchen - Auslagerung!", "So bitte nicht!", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

End Class
