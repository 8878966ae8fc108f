''' <summary>Jobs 7, 17 to 19: cell edit with the admin's read-only toggle, setup, admin menu, about box.</summary>
<Collection("program")>
Public Class AdminTests
    Private ReadOnly P As RunningProgram

    Public Sub New(p As RunningProgram)
        Me.P = p
    End Sub

    ''' <summary>Answers VB's InputBox with a text.</summary>
    Private Sub AnswerInputBox(text As String)
        Dim box As Form = ProgramDriver.WaitForm(Function(f) f.GetType() Is GetType(Form))
        ProgramDriver.OnUi(Sub()
                               ProgramDriver.AllControls(box).OfType(Of TextBox)().First().Text = text
                               ProgramDriver.AllControls(box).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                           End Sub)
        ProgramDriver.WaitGone(box)
    End Sub

    <Fact>
    Public Sub EditCell_AfterAdminUnlocksGrid_KeepsArrivalText()
        Seed(P, "A1|Eins|5")
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        AnswerInputBox("falsch")
        ProgramDriver.Settle()
        Dim g As DataGridView = P.Grid
        Assert.True(ProgramDriver.OnUi(Function() g.ReadOnly))
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        AnswerInputBox("adminx")
        ProgramDriver.Settle()
        Assert.False(ProgramDriver.OnUi(Function() g.ReadOnly))
        ProgramDriver.OnUi(Sub()
                               g.CurrentCell = g.Rows(0).Cells("ApproachF1")
                               g.BeginEdit(True)
                               g.EditingControl.Text = "Lieferung 7"
                               g.EndEdit()
                           End Sub)
        Assert.Equal("Lieferung 7", Value(P, "A1", "ApproachF1"))
        Assert.Equal("Lieferung 7", MelneTor.Form1._BackupZugangText1)
        ProgramDriver.ClickItem(P.Main, "ButtonItem_RWTable")
        ProgramDriver.Settle()
        Assert.True(ProgramDriver.OnUi(Function() g.ReadOnly))
    End Sub
End Class
