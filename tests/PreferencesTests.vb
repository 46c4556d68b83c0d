Public Class PreferencesTests

    <Fact>
    Public Sub TheChosenDatabaseIsSavedAtOnceAndShownAtTheNextStart()
        For Each database As String In {"Viewlyrics.com", "Songlyrics.com"}
            Dim form As Form1 = ShowForm()
            form.DatabaseSelector.SelectedItem = database
            form.Close()
            _8th_Note.My.Settings.Reload()
            Dim again As Form1 = ShowForm()
            Assert.Equal(database, again.DatabaseSelector.Text)
            again.Close()
        Next
    End Sub

    <Fact>
    Public Sub TheZoomBoxSetsTheZoomAndItsSetting()
        Dim form As Form1 = ShowForm()
        form.NumericUpDown1.Value = 3
        Assert.Equal(3.0F, form.RichTextBox1.ZoomFactor)
        Assert.Equal(3, _8th_Note.My.Settings.Zoom)
        form.Close()
    End Sub
End Class
