' Stand-in for DevComponents.DotNetBar.Keyboard: a small on-screen keyboard that types into the
' focused control of the form it is shown for.
Namespace DevComponents.DotNetBar.Keyboard

    Public Enum TouchKeyboardStyle
        Inline = 0
        Floating = 1
        Popup = 2
    End Enum

    Public Class TouchKeyboard
        Inherits Component

        Private _window As Form
        Private _target As Control

        ''' <summary>
        ''' The style argument is ignored: every style shows the same separate tool window under the
        ''' owner's form, unlike DotNetBar, where the style decides how the keyboard is shown.
        ''' </summary>
        Public Sub ShowKeyboard(owner As Control, style As TouchKeyboardStyle)
            _target = owner
            If _window Is Nothing OrElse _window.IsDisposed Then _window = BuildWindow()
            Dim ownerForm As Form = owner.FindForm()
            If ownerForm IsNot Nothing Then
                _window.Location = New Point(ownerForm.Left, ownerForm.Bottom)
            End If
            If Not _window.Visible Then _window.Show(ownerForm)
        End Sub

        Private Function BuildWindow() As Form
            Dim window As New Form With {
                .Text = "Keyboard", .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                .ClientSize = New Size(12 * 30 + 4, 4 * 30 + 4)}
            Dim rows As String() = {"1234567890,.", "QWERTZUIOPÜ-", "ASDFGHJKLÖÄ ", "YXCVBNM" & ControlChars.Back & ControlChars.Cr}
            For r As Integer = 0 To rows.Length - 1
                For c As Integer = 0 To rows(r).Length - 1
                    Dim key As Char = rows(r)(c)
                    Dim caption As String = If(key = ControlChars.Back, "←", If(key = ControlChars.Cr, "↵", If(key = " "c, "␣", key.ToString())))
                    Dim b As New Button With {.Text = caption, .Size = New Size(30, 30), .Location = New Point(2 + c * 30, 2 + r * 30), .TabStop = False}
                    AddHandler b.Click, Sub(s, e) TypeKey(key)
                    window.Controls.Add(b)
                Next
            Next
            Return window
        End Function

        ''' <summary>Types one key into the control that has the focus on the target form.</summary>
        Private Sub TypeKey(key As Char)
            Dim form As Form = If(TryCast(_target, Form), _target?.FindForm())
            Dim focused As Control = If(form Is Nothing, Nothing, form.ActiveControl)
            While TypeOf focused Is ContainerControl AndAlso DirectCast(focused, ContainerControl).ActiveControl IsNot Nothing
                focused = DirectCast(focused, ContainerControl).ActiveControl
            End While
            Dim box As TextBoxBase = TryCast(focused, TextBoxBase)
            If box Is Nothing Then Return
            Select Case key
                Case ControlChars.Back
                    If box.SelectionLength = 0 AndAlso box.SelectionStart > 0 Then
                        box.SelectionStart -= 1
                        box.SelectionLength = 1
                    End If
                    box.SelectedText = ""
                Case ControlChars.Cr
                    form.SelectNextControl(box, True, True, True, True)
                Case Else
                    box.SelectedText = key.ToString()
            End Select
        End Sub
    End Class

End Namespace
