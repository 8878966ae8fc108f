''' <summary>
''' One run of the program for the whole test collection: the program keeps its table in Shared
''' fields, so like a user's session it is started once. Start-up asks for a user name (an empty
''' one warns first) and a new XML file.
''' </summary>
Public Class RunningProgram
    Inherits ProgramRun

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "melnetor-tests-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly XmlFile As String
    Public ReadOnly EmptyNameWarning As String

    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Starts the program after prepare has put files into the (new) folder; chooseSource answers
    ''' the data source dialog on its XML tab (without it: a new XML file).
    ''' </summary>
    Friend Sub New(prepare As Action(Of String), Optional chooseSource As Action(Of Form) = Nothing)
        Directory.CreateDirectory(Folder)
        XmlFile = Path.Combine(Folder, "lager.xml")
        prepare?.Invoke(Folder)
        ' Started from its own folder, as the README says, where the default .ini lies.
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(MelneTor.Form1).Assembly.Location)
        ProgramDriver.Start()

        Dim user As Form = ProgramDriver.WaitForm(Of MelneTor.Form_User)()
        Dim nameBox As Control = ProgramDriver.Find(Of Control)(user, "TextBoxUser")
        Dim passwordBox As Control = ProgramDriver.Find(Of Control)(user, "TextBoxX_Password")
        ProgramDriver.OnUi(Sub()
                               nameBox.Text = ""
                               user.ActiveControl = nameBox
                           End Sub)
        ProgramDriver.Later(Sub() user.ActiveControl = passwordBox)
        EmptyNameWarning = ProgramDriver.Answer(DialogResult.OK)
        ProgramDriver.SetText(user, "TextBoxUser", "Admin")
        ProgramDriver.ClickButton(user, "ButtonX1")

        Dim login As Form = ProgramDriver.WaitForm(Of MelneTor.FormLogin)()
        ProgramDriver.ClickItem(login, "SuperTabItem2")
        If chooseSource Is Nothing Then
            ProgramDriver.ClickButton(login, "ButtonX4_NewFile")
            ProgramDriver.AnswerFileDialog(XmlFile)
        Else
            chooseSource(login)
        End If
        ProgramDriver.WaitGone(login)
        ProgramDriver.Settle()
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of RunningProgram)
End Class
