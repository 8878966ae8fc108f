' Reads a key=value file of quick-select keys when the form is shown. Each line sets the caption
' of one of sixty buttons and stores that button's filter text in an array at the button's number.
' Clicking a button copies its filter into the shared FilterCondition and closes the form with
' DialogResult.OK. If the filter is empty, the form stays open so another button can be chosen.
' Load must run before Shown, because Load turns the bare file name into the full path that both
' the reader and the file viewer use. Flags on Form1 decide whether the file is read at all and
' whether per-line parse errors are shown.
Imports System.IO

Public Class Form_QuickSelect

    ''' <summary>
    ''' Starts as a bare file name. Load prefixes it once with the startup folder, and every later
    ''' use relies on that full path.
    ''' </summary>
    Dim QuickSelectFile As String = "quick_keys.ini"
    ''' <summary>
    ''' Declared with upper bound 61, so indices 0 to 61 exist and slots 1 to 60 line up with
    ''' ButtonX1 to ButtonX60. Slots the file never sets stay Nothing, which String.IsNullOrEmpty
    ''' treats as empty, so clicking such a button does nothing.
    ''' </summary>
    Dim ButtonContent(61) As String
    ''' <summary>
    ''' Shared and public, so the value stays readable after this instance closes. It is assigned
    ''' before the empty check in every click handler, so after an ignored click it holds Nothing or
    ''' an empty string. It is not reset on Cancel, so it may still hold an older value then.
    ''' </summary>
    Public Shared FilterCondition As String

#Region "FORM LOAD ETC"
    ''' <summary>
    ''' Only fixes the window title and resolves the file path. Reading the keys is left to Shown so
    ''' that any message boxes appear after the form is visible.
    ''' </summary>
    Private Sub Form_QuickSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "Schnellwahl"
        ' Example: with startup folder C:\App the path becomes C:\App\quick_keys.ini.
        QuickSelectFile = Application.StartupPath & "\" & QuickSelectFile

    End Sub

    Private Sub Form_QuickSelect_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The demo notice is informational only. Execution continues into the module check below
        ' whatever the user answers.
        If Form1.DemoVersion = True Then
            MessageBox.Show("Über die Schnellwahl Tasten können Sie bestimmte Filter hinterlegen, um schnell auf Artikel oder Artikelgruppen zuzugreifen. Tastenbeschriftung und Funktion frei definierbar. Nur im Premium Mode verfügbar!",
                            "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Without the module flag, the file is never read. All buttons keep their existing
        ' captions and empty filter slots, and the tab control holding them is disabled.
        If Form1.FlagQuickSelect = True Then
            ' The wait cursor is restored only if ReadQuickSelectKeys returns normally. An
            ' exception escaping it would leave the wait cursor set.
            Cursor = Cursors.WaitCursor
            ReadQuickSelectKeys()
            Cursor = Cursors.Default
        Else
            SuperTabControl1.Enabled = False
            MessageBox.Show("Modul nicht installiert!", "Schnellwahl", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Each line has the form key=caption;filter, and lines are applied in file order, so a
    ''' repeated key overwrites the earlier caption and filter. Example: "Button05=Schrauben;Gruppe
    ''' = 'S'" gives key "Button05" and rest "Schrauben;Gruppe = 'S'". Splitting on ";" gives
    ''' "Schrauben" for ButtonX5.Text and "Gruppe = 'S'" for ButtonContent(5). Only the first "="
    ''' separates the key, so the filter may contain "=". Anything after a second ";" is dropped, so
    ''' a filter cannot contain ";".
    ''' </summary>
    Private Sub ReadQuickSelectKeys()

        Dim zeile As String
        Dim schluessel As String = ""
        Dim teile() As String
        Dim fileReader As System.IO.StreamReader
        Dim buttontext As String = ""
        Dim ButtonIndex As Integer

        ' When the file is missing, nothing is changed. Buttons keep the captions they already
        ' have, and every filter slot stays empty, so no quick button can close the form with OK.
        If Not File.Exists(QuickSelectFile) Then
            MessageBox.Show("Datei Tastenbelegung nicht vorhanden. Verwende Standard!", QuickSelectFile, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' An open failure, such as a locked file, ends the method silently with no message. The
        ' state is then the same as when the file is missing.
        Try
            fileReader = New System.IO.StreamReader(QuickSelectFile)
        Catch IOEx As Exception
            Exit Sub
        End Try

        ' Peek returns -1 at end of stream, so the loop reads every line, including blank ones.
        While fileReader.Peek > -1
            zeile = fileReader.ReadLine
            Try
                ' For a line without "=", IndexOf returns -1 and Substring(0, -1) throws. The
                ' catch below then skips the line, which also covers blank lines.
                schluessel = zeile.Substring(0, zeile.IndexOf("="c))
                buttontext = zeile.Substring(zeile.IndexOf("="c) + 1)
                teile = buttontext.Split(";"c)
                ButtonIndex = 0

                ' Lowercasing makes key matching case-insensitive, so Button05 and BUTTON05 both
                ' match. The number must still have two digits: "button5" falls through to the
                ' default index.
                Select Case schluessel.ToLower
                    Case "button01"
                        ' The caption is set before teile(1) is read. A value with no ";" still
                        ' changes the caption, but then the code throws, so that button's filter
                        ' is not set.
                        ButtonX1.Text = teile(0)
                        ButtonIndex = 1
                    Case "button02"
                        ButtonX2.Text = teile(0)
                        ButtonIndex = 2
                    Case "button03"
                        ButtonX3.Text = teile(0)
                        ButtonIndex = 3
                    Case "button04"
                        ButtonX4.Text = teile(0)
                        ButtonIndex = 4
                    Case "button05"
                        ButtonX5.Text = teile(0)
                        ButtonIndex = 5
                    Case "button06"
                        ButtonX6.Text = teile(0)
                        ButtonIndex = 6
                    Case "button07"
                        ButtonX7.Text = teile(0)
                        ButtonIndex = 7
                    Case "button08"
                        ButtonX8.Text = teile(0)
                        ButtonIndex = 8
                    Case "button09"
                        ButtonX9.Text = teile(0)
                        ButtonIndex = 9
                    Case "button10"
                        ButtonX10.Text = teile(0)
                        ButtonIndex = 10
                    Case "button11"
                        ButtonX11.Text = teile(0)
                        ButtonIndex = 11
                    Case "button12"
                        ButtonX12.Text = teile(0)
                        ButtonIndex = 12
                    Case "button13"
                        ButtonX13.Text = teile(0)
                        ButtonIndex = 13
                    Case "button14"
                        ButtonX14.Text = teile(0)
                        ButtonIndex = 14
                    Case "button15"
                        ButtonX15.Text = teile(0)
                        ButtonIndex = 15
                    Case "button16"
                        ButtonX16.Text = teile(0)
                        ButtonIndex = 16
                    Case "button17"
                        ButtonX17.Text = teile(0)
                        ButtonIndex = 17
                    Case "button18"
                        ButtonX18.Text = teile(0)
                        ButtonIndex = 18
                    Case "button19"
                        ButtonX19.Text = teile(0)
                        ButtonIndex = 19
                    Case "button20"
                        ButtonX20.Text = teile(0)
                        ButtonIndex = 20
                    Case "button21"
                        ButtonX21.Text = teile(0)
                        ButtonIndex = 21
                    Case "button22"
                        ButtonX22.Text = teile(0)
                        ButtonIndex = 22
                    Case "button23"
                        ButtonX23.Text = teile(0)
                        ButtonIndex = 23
                    Case "button24"
                        ButtonX24.Text = teile(0)
                        ButtonIndex = 24
                    Case "button25"
                        ButtonX25.Text = teile(0)
                        ButtonIndex = 25
                    Case "button26"
                        ButtonX26.Text = teile(0)
                        ButtonIndex = 26
                    Case "button27"
                        ButtonX27.Text = teile(0)
                        ButtonIndex = 27
                    Case "button28"
                        ButtonX28.Text = teile(0)
                        ButtonIndex = 28
                    Case "button29"
                        ButtonX29.Text = teile(0)
                        ButtonIndex = 29
                    Case "button30"
                        ButtonX30.Text = teile(0)
                        ButtonIndex = 30
                    Case "button31"
                        ButtonX31.Text = teile(0)
                        ButtonIndex = 31
                    Case "button32"
                        ButtonX32.Text = teile(0)
                        ButtonIndex = 32
                    Case "button33"
                        ButtonX33.Text = teile(0)
                        ButtonIndex = 33
                    Case "button34"
                        ButtonX34.Text = teile(0)
                        ButtonIndex = 34
                    Case "button35"
                        ButtonX35.Text = teile(0)
                        ButtonIndex = 35
                    Case "button36"
                        ButtonX36.Text = teile(0)
                        ButtonIndex = 36
                    Case "button37"
                        ButtonX37.Text = teile(0)
                        ButtonIndex = 37
                    Case "button38"
                        ButtonX38.Text = teile(0)
                        ButtonIndex = 38
                    Case "button39"
                        ButtonX39.Text = teile(0)
                        ButtonIndex = 39
                    Case "button40"
                        ButtonX40.Text = teile(0)
                        ButtonIndex = 40
                    Case "button41"
                        ButtonX41.Text = teile(0)
                        ButtonIndex = 41
                    Case "button42"
                        ButtonX42.Text = teile(0)
                        ButtonIndex = 42
                    Case "button43"
                        ButtonX43.Text = teile(0)
                        ButtonIndex = 43
                    Case "button44"
                        ButtonX44.Text = teile(0)
                        ButtonIndex = 44
                    Case "button45"
                        ButtonX45.Text = teile(0)
                        ButtonIndex = 45
                    Case "button46"
                        ButtonX46.Text = teile(0)
                        ButtonIndex = 46
                    Case "button47"
                        ButtonX47.Text = teile(0)
                        ButtonIndex = 47
                    Case "button48"
                        ButtonX48.Text = teile(0)
                        ButtonIndex = 48
                    Case "button49"
                        ButtonX49.Text = teile(0)
                        ButtonIndex = 49
                    Case "button50"
                        ButtonX50.Text = teile(0)
                        ButtonIndex = 50
                    Case "button51"
                        ButtonX51.Text = teile(0)
                        ButtonIndex = 51
                    Case "button52"
                        ButtonX52.Text = teile(0)
                        ButtonIndex = 52
                    Case "button53"
                        ButtonX53.Text = teile(0)
                        ButtonIndex = 53
                    Case "button54"
                        ButtonX54.Text = teile(0)
                        ButtonIndex = 54
                    Case "button55"
                        ButtonX55.Text = teile(0)
                        ButtonIndex = 55
                    Case "button56"
                        ButtonX56.Text = teile(0)
                        ButtonIndex = 56
                    Case "button57"
                        ButtonX57.Text = teile(0)
                        ButtonIndex = 57
                    Case "button58"
                        ButtonX58.Text = teile(0)
                        ButtonIndex = 58
                    Case "button59"
                        ButtonX59.Text = teile(0)
                        ButtonIndex = 59
                    Case "button60"
                        ButtonX60.Text = teile(0)
                        ButtonIndex = 60
                End Select

                ' ButtonIndex starts each line at 0. A line with an unknown key puts its filter
                ' into index 0, which no button reads.
                ButtonContent(ButtonIndex) = teile(1)
            Catch ex As Exception
                ' Parse errors are shown only in debug mode. Otherwise the bad line is skipped
                ' silently and reading continues with the next line.
                If Form1.BT_DebugMode.Checked Then
                    MessageBox.Show(ex.Message)
                End If
            End Try

        End While

        ' Per-line errors are caught inside the loop, so they never skip this close. Only an
        ' exception from Peek or ReadLine itself would leave the reader open.
        fileReader.Close()

    End Sub

    ''' <summary>
    ''' Cancels without touching FilterCondition, so the caller must check the dialog result before
    ''' using that field.
    ''' </summary>
    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the key file read-only in Form_ChangeINI, with its save checkbox hidden, so the file
    ''' can be inspected but not changed from here.
    ''' </summary>
    Private Sub ButtonItem2_Click(sender As Object, e As EventArgs) Handles ButtonItem2.Click
        Try
            Dim InfoForm As New Form_ChangeINI
            InfoForm.Text = ButtonItem2.Text
            InfoForm.CheckBox_Save.Visible = False
            InfoForm.LB_File.Text = QuickSelectFile
            ' ReadAllText throws if the file is missing or unreadable. The empty catch then
            ' swallows the error and the viewer never opens.
            InfoForm.TextBox1.Text = File.ReadAllText(QuickSelectFile)
            InfoForm.TextBox1.ReadOnly = True
            InfoForm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the same feature description as the demo notice in the Shown handler, on demand from
    ''' the menu.
    ''' </summary>
    Private Sub ButtonItem3_Click(sender As Object, e As EventArgs) Handles ButtonItem3.Click
        MessageBox.Show("Über die Schnellwahl Tasten können Sie bestimmte Filter hinterlegen, um schnell auf Artikel oder Artikelgruppen zuzugreifen. Tastenbeschriftung und Funktion frei definierbar. Nur im Premium Mode verfügbar!",
                        "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "BUTTON CLICK"
    ''' <summary>
    ''' Buttons 1 to 30 each have a handler of this shape, differing only in the array index.
    ''' Assigning first and then checking for empty keeps the form open when no filter was
    ''' configured for this button.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        FilterCondition = ButtonContent(1)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        ' The caller of the dialog sees OK and can then read FilterCondition.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as ButtonX1_Click, using slot 2 of the array.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        FilterCondition = ButtonContent(2)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        FilterCondition = ButtonContent(3)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
        FilterCondition = ButtonContent(4)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        FilterCondition = ButtonContent(5)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        FilterCondition = ButtonContent(6)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX7_Click(sender As Object, e As EventArgs) Handles ButtonX7.Click
        FilterCondition = ButtonContent(7)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX8_Click(sender As Object, e As EventArgs) Handles ButtonX8.Click
        FilterCondition = ButtonContent(8)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX9_Click(sender As Object, e As EventArgs) Handles ButtonX9.Click
        FilterCondition = ButtonContent(9)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same pattern, using slot 10. The index in each handler must match the ButtonIndex set for
    ''' that key in ReadQuickSelectKeys.
    ''' </summary>
    Private Sub ButtonX10_Click(sender As Object, e As EventArgs) Handles ButtonX10.Click
        FilterCondition = ButtonContent(10)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX11_Click(sender As Object, e As EventArgs) Handles ButtonX11.Click
        FilterCondition = ButtonContent(11)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX12_Click(sender As Object, e As EventArgs) Handles ButtonX12.Click
        FilterCondition = ButtonContent(12)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX13_Click(sender As Object, e As EventArgs) Handles ButtonX13.Click
        FilterCondition = ButtonContent(13)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX14_Click(sender As Object, e As EventArgs) Handles ButtonX14.Click
        FilterCondition = ButtonContent(14)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX15_Click(sender As Object, e As EventArgs) Handles ButtonX15.Click
        FilterCondition = ButtonContent(15)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX16_Click(sender As Object, e As EventArgs) Handles ButtonX16.Click
        FilterCondition = ButtonContent(16)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX17_Click(sender As Object, e As EventArgs) Handles ButtonX17.Click
        FilterCondition = ButtonContent(17)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX18_Click(sender As Object, e As EventArgs) Handles ButtonX18.Click
        FilterCondition = ButtonContent(18)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX19_Click(sender As Object, e As EventArgs) Handles ButtonX19.Click
        FilterCondition = ButtonContent(19)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX20_Click(sender As Object, e As EventArgs) Handles ButtonX20.Click
        FilterCondition = ButtonContent(20)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX21_Click(sender As Object, e As EventArgs) Handles ButtonX21.Click
        FilterCondition = ButtonContent(21)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX22_Click(sender As Object, e As EventArgs) Handles ButtonX22.Click
        FilterCondition = ButtonContent(22)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX23_Click(sender As Object, e As EventArgs) Handles ButtonX23.Click
        FilterCondition = ButtonContent(23)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX24_Click(sender As Object, e As EventArgs) Handles ButtonX24.Click
        FilterCondition = ButtonContent(24)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX25_Click(sender As Object, e As EventArgs) Handles ButtonX25.Click
        FilterCondition = ButtonContent(25)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX26_Click(sender As Object, e As EventArgs) Handles ButtonX26.Click
        FilterCondition = ButtonContent(26)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX27_Click(sender As Object, e As EventArgs) Handles ButtonX27.Click
        FilterCondition = ButtonContent(27)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX28_Click(sender As Object, e As EventArgs) Handles ButtonX28.Click
        FilterCondition = ButtonContent(28)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonX29_Click(sender As Object, e As EventArgs) Handles ButtonX29.Click
        FilterCondition = ButtonContent(29)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is the last button with its own handler. Buttons 31 to 60 go through the shared handler
    ''' below, which works the index out from the control name instead.
    ''' </summary>
    Private Sub ButtonX30_Click(sender As Object, e As EventArgs) Handles ButtonX30.Click
        FilterCondition = ButtonContent(30)
        If String.IsNullOrEmpty(FilterCondition) Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "BUTTON CLICK LEVEL 2"

    ''' <summary>
    ''' One handler for buttons 31 to 60. The array index comes from the clicked control's name
    ''' rather than being written out per button. It requires every control name to be "ButtonX"
    ''' followed by exactly two digits.
    ''' </summary>
    Private Sub ButtonX_Level_Click(sender As Object, e As EventArgs) Handles _
        ButtonX31.Click, ButtonX32.Click, ButtonX33.Click, ButtonX34.Click, ButtonX35.Click, ButtonX36.Click, ButtonX37.Click, _
        ButtonX38.Click, ButtonX39.Click, ButtonX40.Click, ButtonX41.Click, ButtonX42.Click, ButtonX43.Click, ButtonX44.Click, _
        ButtonX45.Click, ButtonX46.Click, ButtonX47.Click, ButtonX48.Click, ButtonX49.Click, ButtonX50.Click, ButtonX51.Click, _
        ButtonX52.Click, ButtonX53.Click, ButtonX54.Click, ButtonX55.Click, ButtonX56.Click, ButtonX57.Click, ButtonX58.Click, _
        ButtonX59.Click, ButtonX60.Click

        Try
            ' sender is typed Object, so .name is resolved at run time by late binding. A sender
            ' without a name property throws and is swallowed by the empty catch.
            Dim buttonname As String = sender.name
            Dim buttonnumber As Integer
            ' "ButtonX" is seven characters, so the number starts at index 7. Example: "ButtonX45"
            ' gives "45", then 45, then ButtonContent(45). A name with a single digit or fewer
            ' characters makes Substring or Parse throw, and the click is silently ignored.
            Dim zahl As String = buttonname.Substring(7, 2)
            buttonnumber = Integer.Parse(zahl)
            ' Parsed numbers 31 to 60 fall inside the array bounds. A renamed control whose digits
            ' read above 61 would throw out of range, and the catch would swallow it.
            FilterCondition = ButtonContent(buttonnumber)
            If String.IsNullOrEmpty(FilterCondition) Then
                Exit Sub
            End If
            ' Same exit as the single-button handlers: OK is reported only for a non-empty filter.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
