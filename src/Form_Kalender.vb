Public Class Form_Kalender

    Public CurrentDate As DateTime                  'Datum aus Monatskalender übernehmen

    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        'in CurrentDate das aktuelle gewählte Datum kopieren u Form nach Auswahl des Datums schließen
        CurrentDate = e.Start.Date
        ' DialogResult OK tells the caller to take CurrentDate; any other close leaves it unused.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
