Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub TheStartCreatesTheFavouritesFileAndSavesTheSettingsOnExit()
        ' Removing the folder first means the start path has to create the favourites file itself,
        ' so the empty-text check below tests creation and not leftover content.
        If Directory.Exists(FavsFolder) Then Directory.Delete(FavsFolder, True)
        ' Forms already open are recorded so that the tick handler picks only the form that Main
        ' opens.
        Dim openBefore As List(Of Form1) = Application.OpenForms.OfType(Of Form1)().ToList()
        ' Main blocks while its message loop runs, so the checks inside it are driven by this
        ' timer, which ticks on that loop every 100 ms.
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' Returns until Main's new form exists, and the timer keeps polling until
                    ' then.
                    Dim form As Form1 = Application.OpenForms.OfType(Of Form1)().Except(openBefore).FirstOrDefault()
                    If form Is Nothing Then Return
                    timer.Stop()
                    form.NumericUpDown1.Value = 3
                    ' Closing the form lets Main return so the assertions run, and the zoom set
                    ' just before is the value that exit has to save.
                    form.Close()
                End Sub
            timer.Start()
            _8th_Note.My.MyApplication.Main({})
        End Using
        Assert.Equal("", File.ReadAllText(FavsFile))
        ' Reload replaces in-memory values with the stored ones, so Zoom reading 3 shows that the
        ' exit really saved.
        _8th_Note.My.Settings.Reload()
        Assert.Equal(3, _8th_Note.My.Settings.Zoom)
    End Sub

    <Fact>
    Public Sub Form1ListsTheFavouritesAndShowsTheSavedSettings()
        _8th_Note.My.Settings.Database = 0
        _8th_Note.My.Settings.Zoom = 3
        ' Saved before the form opens so that the form shows stored values, with Database 0
        ' appearing as "Songlyrics.com".
        _8th_Note.My.Settings.Save()
        Dim form As Form1 = ShowForm("Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle")
        Assert.Equal({"Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("Songlyrics.com", form.DatabaseSelector.Text)
        Assert.Equal(3D, form.NumericUpDown1.Value)
        Assert.Equal(3.0F, form.RichTextBox1.ZoomFactor)
        form.Close()
    End Sub
End Class
