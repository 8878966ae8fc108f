''' <summary>
''' Checks the state the shared run reached during start-up: the empty-name warning text, the user
''' and XML path shown on the main form, demo mode, XML open mode and a grid with an ArtNr column.
''' </summary>
<Collection("program")>
Public Class StartTests
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    <Fact>
    Public Sub Start_AsksUserThenNewXmlFile_ShowsGridInDemoMode()
        Assert.Equal("User Name: Bitte User eingeben!", P.EmptyNameWarning)
        Assert.Equal("Admin", ProgramDriver.OnUi(Function() ProgramDriver.Item(P.Main, "Label_User").Text))
        Assert.Equal(P.XmlFile, ProgramDriver.OnUi(Function() ProgramDriver.Item(P.Main, "Label_Connection").Text))
        Assert.True(MelneTor.Form1.DemoVersion)
        Assert.Equal(MelneTor.Form1.OpenXml, MelneTor.Form1.OpenMode)
        Assert.True(ProgramDriver.OnUi(Function() P.Grid.Visible AndAlso P.Grid.Columns.Contains("ArtNr")))
    End Sub
End Class
