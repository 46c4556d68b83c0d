Imports System.IO
Imports System.Reflection

Public Class StartTests

    Private Shared Function Started() As Form1
        Dim app As New _8th_Note.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As Form1 = DirectCast(app.GetType().GetProperty("MainForm", flags).GetValue(app), Form1)
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartCreatesTheFavouritesFileListsItAndShowsTheSavedDatabase()
        If Directory.Exists(FavsFolder) Then Directory.Delete(FavsFolder, True)
        _8th_Note.My.Settings.Database = 0
        _8th_Note.My.Settings.Save()
        Dim form As Form1 = Started()
        Assert.True(File.Exists(FavsFile))
        Assert.Equal(0, form.ListBox1.Items.Count)
        form.Close()

        File.WriteAllLines(FavsFile, {"Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle"})
        form = Started()
        Assert.Equal({"Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal("Songlyrics.com", form.DatabaseSelector.Text)
        form.Close()
    End Sub
End Class
