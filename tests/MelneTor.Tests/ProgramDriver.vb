Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program the way its users start it (the assembly's entry point, My.Application) on
''' its own STA thread, and drives its windows as a user would: finds forms, clicks buttons and
''' menu items, types into boxes and answers message boxes and file dialogs.
''' </summary>
Public NotInheritable Class ProgramDriver

    Public Shared ReadOnly Timeout As TimeSpan = TimeSpan.FromSeconds(20)
    Private Shared _thread As Thread
    Public Shared StartError As Exception

    Public Shared Sub Start()
        Dim entry As MethodInfo = GetType(MelneTor.Form1).Assembly.EntryPoint
        _thread = New Thread(Sub()
                                 Try
                                     entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, New Object() {New String() {}}))
                                 Catch ex As Exception
                                     StartError = ex
                                 End Try
                             End Sub)
        _thread.SetApartmentState(ApartmentState.STA)
        _thread.IsBackground = True
        _thread.Start()
    End Sub

    Public Shared Function HasEnded(wait As TimeSpan) As Boolean
        Return _thread Is Nothing OrElse _thread.Join(wait)
    End Function

    Private Shared _main As Form

    Public Shared ReadOnly Property Main As Form
        Get
            If _main Is Nothing Then _main = WaitForm(Function(f) TypeOf f Is MelneTor.Form1, True)
            Return _main
        End Get
    End Property

    ''' <summary>Closes what a failed test left open, newest first, so the next test starts at the main window.</summary>
    Public Shared Sub CloseDialogs()
        Dim until As Date = Date.Now + Timeout
        Do
            Dim open As Form() = OpenForms().Where(Function(f) f IsNot Main AndAlso f.Visible).ToArray()
            If open.Length = 0 Then Exit Do
            If Date.Now > until Then Throw New TimeoutException("cannot close " & open.Last().Text)
            Dim newest As Form = open.Last()
            Later(Sub()
                      newest.DialogResult = DialogResult.Cancel
                      newest.Close()
                  End Sub)
            Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>Open forms, newest last.</summary>
    Public Shared Function OpenForms() As Form()
        For attempt As Integer = 1 To 5
            Try
                Return Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
                Thread.Sleep(20)
            End Try
        Next
        Return New Form() {}
    End Function

    Public Shared Function WaitForm(match As Func(Of Form, Boolean), Optional anyVisibility As Boolean = False) As Form
        Dim until As Date = Date.Now + Timeout
        Do
            Dim found As Form = OpenForms().Reverse().FirstOrDefault(Function(f) match(f) AndAlso (anyVisibility OrElse f.Visible))
            If found IsNot Nothing Then Return found
            If Date.Now > until Then Throw New TimeoutException("no such window; open: " & String.Join(", ", OpenForms().Select(Function(f) f.GetType().Name & " '" & f.Text & If(IsMessageBox(f), ": " & MessageText(f), "") & "'")))
            Thread.Sleep(50)
        Loop
    End Function

    Public Shared Function WaitForm(Of T As Form)() As T
        Return DirectCast(WaitForm(Function(f) TypeOf f Is T), T)
    End Function

    Public Shared Sub WaitUntil(condition As Func(Of Boolean))
        Dim until As Date = Date.Now + Timeout
        While Not OnUi(condition)
            If Date.Now > until Then Throw New TimeoutException("condition not met")
            Thread.Sleep(50)
        End While
    End Sub

    Public Shared Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Public Shared Function WaitMessageBox() As Form
        Return WaitForm(AddressOf IsMessageBox)
    End Function

    Public Shared Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Waits for a message box, presses the button giving answer and returns its text.</summary>
    Public Shared Function Answer(answerWith As DialogResult) As String
        Dim box As Form = WaitMessageBox()
        Dim text As String = box.Text & ": " & MessageText(box)
        ' The box's buttons close it by setting its DialogResult; so does this.
        Later(Sub() box.DialogResult = answerWith)
        WaitGone(box)
        Return text
    End Function

    Public Shared Sub WaitGone(f As Form)
        Dim until As Date = Date.Now + Timeout
        While OpenForms().Contains(f) AndAlso f.Visible
            If Date.Now > until Then Throw New TimeoutException(f.Text & " stays open")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>Answers the open or save file dialog with a file name.</summary>
    Public Shared Sub AnswerFileDialog(fileName As String)
        Dim dialog As Form = WaitForm(Function(f) f.GetType().Assembly Is GetType(Form).Assembly AndAlso Not IsMessageBox(f))
        OnUi(Sub()
                 Dim nameBox As ComboBox = AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                 nameBox.Text = fileName
             End Sub)
        Dim accept As Button = OnUi(Function() AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open"))
        Later(Sub() accept.PerformClick())
        WaitGone(dialog)
    End Sub

    ''' <summary>Runs on the program's thread and waits for the result.</summary>
    Public Shared Function OnUi(Of R)(f As Func(Of R)) As R
        Return CType(Main.Invoke(f), R)
    End Function

    Public Shared Sub OnUi(a As Action)
        Main.Invoke(a)
    End Sub

    ''' <summary>Runs on the program's thread without waiting (for steps that open a modal dialog).</summary>
    Public Shared Sub Later(a As Action)
        SyncLock _pending
            _pending.Add(Main.BeginInvoke(a))
        End SyncLock
    End Sub

    Private Shared ReadOnly _pending As New List(Of IAsyncResult)

    ''' <summary>
    ''' Waits until the steps started with Later have run to their end, or wait on a dialog that is
    ''' open (their rest runs when it closes).
    ''' </summary>
    Public Shared Sub Settle()
        OnUi(Sub()
             End Sub)
        Dim until As Date = Date.Now + Timeout
        Do
            Dim running As IAsyncResult()
            SyncLock _pending
                For Each r As IAsyncResult In _pending.Where(Function(x) x.IsCompleted).ToArray()
                    _pending.Remove(r)
                    Main.EndInvoke(r)
                Next
                running = _pending.ToArray()
            End SyncLock
            If running.Length = 0 OrElse OpenForms().Any(Function(f) f IsNot Main AndAlso f.Visible) Then Return
            If Date.Now > until Then Throw New TimeoutException("a step is still running")
            Thread.Sleep(20)
        Loop
    End Sub

    Public Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child As Control In AllControls(c)
                Yield child
            Next
        Next
    End Function

    Public Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return OnUi(Function() DirectCast(form.Controls.Find(name, True).First(), T))
    End Function

    Public Shared Function Prop(form As Form, name As String, propertyName As String) As Object
        Dim c As Control = Find(Of Control)(form, name)
        Return OnUi(Function() CallByName(c, propertyName, CallType.Get))
    End Function

    Public Shared Sub SetText(form As Form, name As String, text As String)
        Dim c As Control = Find(Of Control)(form, name)
        OnUi(Sub() c.Text = text)
    End Sub

    ''' <summary>Raises a control's own event (OnClick, OnCellContentClick...) as the user's action does.</summary>
    Public Shared Sub Raise(target As Object, onMethod As String, args As EventArgs)
        Dim m As MethodInfo = target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing)
        Later(Sub() m.Invoke(target, {args}))
    End Sub

    ''' <summary>
    ''' Clicks a control at a point with the left button (clicks = 2: a double-click), raising its
    ''' mouse events in the order that a click sends them.
    ''' </summary>
    Public Shared Sub MouseClick(target As Control, at As Point, Optional clicks As Integer = 1)
        Later(Sub()
                  For n As Integer = 1 To clicks
                      Dim e As New MouseEventArgs(MouseButtons.Left, n, at.X, at.Y, 0)
                      For Each onMethod As String In If(n = 1, {"OnMouseDown", "OnClick", "OnMouseClick", "OnMouseUp"}, {"OnMouseDown", "OnDoubleClick", "OnMouseDoubleClick", "OnMouseUp"})
                          target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(MouseEventArgs)}, Nothing).Invoke(target, {e})
                      Next
                  Next
              End Sub)
    End Sub

    ''' <summary>
    ''' Holds Ctrl down on the X server while a step runs, as a user holds it during a click: the
    ''' pointer goes over the control, where the key's events arrive.
    ''' </summary>
    Public Shared Sub HoldCtrl(over As Control, stepWhileHeld As Action)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim keycode As UInteger = XKeysymToKeycode(display, New IntPtr(&HFFE3)) ' Control_L
        Dim at As Point = OnUi(Function() over.PointToScreen(New Point(over.Width \ 2, over.Height \ 2)))
        XTestFakeMotionEvent(display, -1, at.X, at.Y, UIntPtr.Zero)
        XTestFakeKeyEvent(display, keycode, True, UIntPtr.Zero)
        XFlush(display)
        Try
            WaitUntil(Function() (Control.ModifierKeys And Keys.Control) = Keys.Control)
            stepWhileHeld()
        Finally
            XTestFakeKeyEvent(display, keycode, False, UIntPtr.Zero)
            XCloseDisplay(display)
            WaitUntil(Function() (Control.ModifierKeys And Keys.Control) = Keys.None)
        End Try
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (display As IntPtr, keysym As IntPtr) As Byte
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (display As IntPtr, keycode As UInteger, isPress As Boolean, delay As UIntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (display As IntPtr, screen As Integer, x As Integer, y As Integer, delay As UIntPtr) As Integer

    Public Shared Sub ClickButton(form As Form, name As String)
        Dim b As Control = Find(Of Control)(form, name)
        Later(Sub() DirectCast(b, Button).PerformClick())
    End Sub

    ''' <summary>A menu or tool item of the form's bars, context menus or button drop-downs.</summary>
    Public Shared Function Item(form As Form, name As String) As ToolStripItem
        Return OnUi(Function()
                        Dim strips As New List(Of ToolStripItemCollection)
                        For Each c As Control In AllControls(form).Concat({form})
                            If TypeOf c Is ToolStrip Then strips.Add(DirectCast(c, ToolStrip).Items)
                            If c.ContextMenuStrip IsNot Nothing Then strips.Add(c.ContextMenuStrip.Items)
                            ' Menus a form or a drop-down button holds in a field.
                            For Each f As FieldInfo In c.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                                Dim menu As ContextMenuStrip = TryCast(f.GetValue(c), ContextMenuStrip)
                                If menu IsNot Nothing Then strips.Add(menu.Items)
                            Next
                        Next
                        For Each items As ToolStripItemCollection In strips
                            Dim hit As ToolStripItem = FindItem(items, name)
                            If hit IsNot Nothing Then Return hit
                        Next
                        Throw New ArgumentException("no item " & name)
                    End Function)
    End Function

    Private Shared Function FindItem(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each i As ToolStripItem In items
            If i.Name = name Then Return i
            Dim dropDown As ToolStripDropDownItem = TryCast(i, ToolStripDropDownItem)
            If dropDown IsNot Nothing Then
                Dim hit As ToolStripItem = FindItem(dropDown.DropDownItems, name)
                If hit IsNot Nothing Then Return hit
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks a menu item as a user does, after opening the menus above it.</summary>
    Public Shared Sub ClickItem(form As Form, name As String)
        Dim target As ToolStripItem = Item(form, name)
        Later(Sub()
                  Dim chain As New Stack(Of ToolStripDropDownItem)
                  Dim owner As ToolStripItem = target.OwnerItem
                  While owner IsNot Nothing
                      If TypeOf owner Is ToolStripDropDownItem Then chain.Push(DirectCast(owner, ToolStripDropDownItem))
                      owner = owner.OwnerItem
                  End While
                  For Each parent As ToolStripDropDownItem In chain
                      Try
                          parent.ShowDropDown()
                      Catch ex As NullReferenceException
                          ' Mono cannot place the drop-down of an item in the overflow; a user
                          ' opens it from there. The item still reacts to its click.
                      End Try
                  Next
                  target.PerformClick()
                  For Each parent As ToolStripDropDownItem In chain
                      parent.HideDropDown()
                  Next
              End Sub)
    End Sub

End Class
