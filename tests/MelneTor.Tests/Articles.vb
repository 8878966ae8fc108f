''' <summary>A run of the program: its main window and grid; disposing closes it.</summary>
Public MustInherit Class ProgramRun
    Implements IDisposable

    Public ReadOnly Property Main As Form
        Get
            Return ProgramDriver.Main
        End Get
    End Property

    Public ReadOnly Property Grid As DataGridView
        Get
            ' The grid is looked up by the control name "DataGridViewX1" under the main window on
            ' every access, so each helper below that goes through p.Grid depends on that name.
            Return ProgramDriver.Find(Of DataGridView)(Main, "DataGridViewX1")
        End Get
    End Property

    ''' <summary>
    ''' Order matters: open dialogs are closed first, since a modal dialog left open would sit over
    ''' the main window. Closing the main window is then handed to ProgramDriver.Later rather than
    ''' called here, and HasEnded waits up to ten seconds. Any exception from these steps is caught
    ''' and dropped, so Dispose itself never throws.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try
            ProgramDriver.CloseDialogs()
            ProgramDriver.Later(Sub() Main.Close())
            ProgramDriver.HasEnded(TimeSpan.FromSeconds(10))
        Catch ex As Exception
        End Try
    End Sub
End Class

''' <summary>
''' Test data: puts articles into the program's table and reads the table and grid back, on the
''' program's thread.
''' </summary>
Public Module Articles

    Public ReadOnly Property Table As DataTable
        Get
            ' Read through the type name Form1, not through a run, so every run in the process
            ' works on this same table.
            Return MelneTor.Form1.DT_Data
        End Get
    End Property

    Public Function Grid(p As ProgramRun) As DataGridView
        Return p.Grid
    End Function

    Public Function Source(p As ProgramRun) As BindingSource
        Dim g As DataGridView = p.Grid
        ' Only DataSource is read on the program's thread; the grid reference itself comes from
        ' p.Grid. The DirectCast throws if the grid is bound to anything other than a
        ' BindingSource.
        Return ProgramDriver.OnUi(Function() DirectCast(g.DataSource, BindingSource))
    End Function

    ''' <summary>Replaces the rows with articles given as "ArtNr|ArtText|Value|ItemLocation|ItemGroup|Unit".</summary>
    Public Sub Seed(p As ProgramRun, ParamArray specs As String())
        ' Leftover dialogs are closed and pending work settled before the table is replaced, so
        ' the previous test's state does not interfere.
        ProgramDriver.CloseDialogs()
        ProgramDriver.Settle()
        Dim bs As BindingSource = Source(p)
        ProgramDriver.OnUi(Sub()
                               ' The filter is dropped first so that none of the new rows is
                               ' hidden from Shown, SelectRows and ClickCell by a filter an
                               ' earlier test left on the binding source.
                               bs.RemoveFilter()
                               Table.Rows.Clear()
                               Dim n As Integer = 0
                               For Each spec As String In specs
                                   ' Example: "A1|Schraube|5" gives f = {"A1","Schraube","5"},
                                   ' which sets ArtNr, ArtText and Value and leaves the last three
                                   ' columns unset. Empty fields 3 to 5 are skipped, so
                                   ' "A1|x|5||Metall" sets only ItemGroup among them.
                                   Dim f As String() = spec.Split("|"c)
                                   Dim r As DataRow = Table.NewRow()
                                   n += 1
                                   ' Idx runs "T1", "T2", ... in spec order, so it is unique
                                   ' within one seed.
                                   r("Idx") = "T" & n
                                   r("ArtNr") = f(0)
                                   If f.Length > 1 Then r("ArtText") = f(1)
                                   ' Decimal.Parse follows the current culture, and an empty or
                                   ' non-numeric third field throws here.
                                   If f.Length > 2 Then r("Value") = Decimal.Parse(f(2))
                                   If f.Length > 3 AndAlso f(3) <> "" Then r("ItemLocation") = f(3)
                                   If f.Length > 4 AndAlso f(4) <> "" Then r("ItemGroup") = f(4)
                                   If f.Length > 5 AndAlso f(5) <> "" Then r("Unit") = f(5)
                                   ' The first article gets tomorrow, the second the day after, so
                                   ' ApproachDT values are distinct and rise in spec order.
                                   r("ApproachDT") = Today.AddDays(n)
                                   Table.Rows.Add(r)
                               Next
                               ' Makes the first row current, so no row from before the clear
                               ' stays selected as position.
                               bs.Position = 0
                           End Sub)
    End Sub

    ''' <summary>The rows as the program's list holds them, an added row before it is committed too.</summary>
    Public Function Rows(p As ProgramRun, artNr As String) As DataRowView()
        ProgramDriver.Settle()
        Dim bs As BindingSource = Source(p)
        Return ProgramDriver.OnUi(Function()
                                      ' Committed rows come from a fresh DataView over
                                      ' CurrentRows. Items of bs.List are appended because the
                                      ' list can hold a row added through the binding source that
                                      ' is not yet in the table.
                                      Dim all As IEnumerable(Of DataRowView) = New DataView(Table, "", "", DataViewRowState.CurrentRows).Cast(Of DataRowView)().Concat(bs.List.Cast(Of DataRowView)())
                                      ' A null ArtNr compares as "", so an empty artNr finds such
                                      ' rows. GroupBy on the underlying DataRow removes the copy
                                      ' seen through both sources and keeps the table view's, so
                                      ' table rows come first, in table order.
                                      Return all.Where(Function(v) CStr(If(IsDBNull(v("ArtNr")), "", v("ArtNr"))) = artNr).GroupBy(Function(v) v.Row).Select(Function(g) g.First()).ToArray()
                                  End Function)
    End Function

    Public Function Row(p As ProgramRun, artNr As String) As DataRowView
        ' Returns Nothing when no row has this ArtNr.
        Return Rows(p, artNr).FirstOrDefault()
    End Function

    Public Function Value(p As ProgramRun, artNr As String, column As String) As Object
        ' Expects the article to exist; for an unknown artNr, Row gives Nothing.
        Dim r As DataRowView = Row(p, artNr)
        Return ProgramDriver.OnUi(Function() r(column))
    End Function

    ''' <summary>ArtNr of the rows the grid shows, in order.</summary>
    Public Function Shown(p As ProgramRun) As String()
        ProgramDriver.Settle()
        Dim g As DataGridView = p.Grid
        ' Reads the grid's rows in display order, so sorting or filtering in the program shows up
        ' here.
        Return ProgramDriver.OnUi(Function() g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ArtNr").Value)).ToArray())
    End Function

    ''' <summary>Selects the grid rows of these articles, the first one current.</summary>
    Public Sub SelectRows(p As ProgramRun, ParamArray artNrs As String())
        Dim g As DataGridView = p.Grid
        ProgramDriver.OnUi(Sub()
                               ' Matching runs in grid order, not argument order, so the row made
                               ' current is the first matching row as the grid shows it.
                               Dim rows As List(Of DataGridViewRow) = g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) artNrs.Contains(CStr(r.Cells("ArtNr").Value))).ToList()
                               ' The message lists grid and table row counts, the first shown
                               ' ArtNr, the wanted ones, and the binding source count and filter,
                               ' to tell a filtered-out row from an unseeded one.
                               If rows.Count = 0 Then Throw New Exception($"rows={g.Rows.Count} dt={Table.Rows.Count} first={If(g.Rows.Count > 0, g.Rows(0).Cells("ArtNr").Value, "-")} want={String.Join(",", artNrs)} bs={DirectCast(g.DataSource, BindingSource).Count} filter={DirectCast(g.DataSource, BindingSource).Filter}")
                               ' The current cell is set before ClearSelection because moving the
                               ' current cell changes the selection. Clearing afterwards and then
                               ' selecting leaves exactly the wanted rows selected.
                               g.CurrentCell = rows(0).Cells("ArtNr")
                               g.ClearSelection()
                               For Each r As DataGridViewRow In rows
                                   r.Selected = True
                               Next
                           End Sub)
    End Sub

    ''' <summary>Clicks (clicks = 2: double-clicks) an article's cell in a column, or its row header without a column.</summary>
    Public Sub ClickCell(p As ProgramRun, artNr As String, Optional column As String = Nothing, Optional clicks As Integer = 1)
        Dim g As DataGridView = p.Grid
        ProgramDriver.Settle()
        Dim at As Point = ProgramDriver.OnUi(Function()
                                                 ' First throws if the grid does not show the
                                                 ' article.
                                                 Dim row As Integer = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("ArtNr").Value) = artNr).Index
                                                 Dim box As Rectangle = g.GetRowDisplayRectangle(row, False)
                                                 ' Without a column, the full row rectangle is cut to
                                                 ' the header width. Example: a row at Y=40 with
                                                 ' height 22 and a header 41 wide gives the point
                                                 ' (0+41\2, 40+22\2) = (20, 51).
                                                 If column IsNot Nothing Then box = g.GetCellDisplayRectangle(g.Columns(column).Index, row, False) Else box.Width = g.RowHeadersWidth
                                                 Return New Point(box.X + box.Width \ 2, box.Y + box.Height \ 2)
                                             End Function)
        ' The click goes through ProgramDriver.MouseClick with a point relative to the grid, not
        ' through a direct event call.
        ProgramDriver.MouseClick(g, at, clicks)
        ProgramDriver.Settle()
    End Sub

    ''' <summary>Answers VB's InputBox with a text.</summary>
    Public Sub AnswerInputBox(text As String)
        ' Only a form whose exact type is Form matches, never a subclass such as one of the
        ' program's own dialogs.
        Dim box As Form = ProgramDriver.WaitForm(Function(f) f.GetType() Is GetType(Form))
        ProgramDriver.OnUi(Sub()
                               ProgramDriver.AllControls(box).OfType(Of TextBox)().First().Text = text
                               ' The ampersand is removed so a caption with a mnemonic, such as
                               ' "&OK", still matches.
                               ProgramDriver.AllControls(box).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                           End Sub)
        ProgramDriver.WaitGone(box)
    End Sub

    ''' <summary>Waits for the input box, types the text and presses OK.</summary>
    Public Sub AnswerInput(text As String)
        ' The program's own input dialog is found by its type, and its box and button by control
        ' name.
        Dim box As Form = ProgramDriver.WaitForm(Of MelneTor.Form_Input_Box)()
        ProgramDriver.SetText(box, "TextBoxX1", text)
        ProgramDriver.ClickButton(box, "ButtonX_OK")
        ProgramDriver.WaitGone(box)
    End Sub

End Module
