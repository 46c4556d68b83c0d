Imports System.IO

Public Class SearchTests

    ''' <summary>Runs the action and waits until the page it asked for has loaded.</summary>
    Private Shared Sub Loaded(form As Form1, action As Action)
        Dim completed As Boolean = False
        Dim handler As WebBrowserDocumentCompletedEventHandler = Sub(sender, e) completed = True
        AddHandler form.WebBrowser1.DocumentCompleted, handler
        action()
        Pump(Function() completed)
        RemoveHandler form.WebBrowser1.DocumentCompleted, handler
        Assert.True(completed)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub SearchShowsTheLyricsOnSeparateLines(database As Integer)
        Dim form As Form1 = ShowForm()
        form.DatabaseSelector.SelectedIndex = database
        form.SongTB.Text = "Don't Stop (The Rain)"
        form.ArtistTB.Text = "The Paper Lanterns"
        Loaded(form, Sub() Click(form.SearchBtn))
        Dim lines As String() = form.RichTextBox1.Text.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({"Grey clouds over the harbour town", "Don't stop the rain from falling down", "Every puddle holds a little sky"}, lines)
        Assert.DoesNotContain("<BR>", form.RichTextBox1.Text)
        'A question mark or an ampersand is part of the name, not of the address.
        form.SongTB.Text = "Where To?"
        form.ArtistTB.Text = "Salt & Lime"
        Loaded(form, Sub() Click(form.SearchBtn))
        Assert.StartsWith("Pack a bag and leave the key", form.RichTextBox1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub EnterInTheArtistBoxSearches()
        Dim form As Form1 = ShowForm()
        form.DatabaseSelector.SelectedIndex = 0
        form.SongTB.Text = "Sunday's Tune (Live)"
        form.ArtistTB.Text = "Copper Kettle"
        Loaded(form, Sub() Send(form.ArtistTB, KeyDown, Keys.Enter, 0, 0))
        Assert.StartsWith("Whistle loud on a Sunday morning", form.RichTextBox1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub AnEmptyBoxOrASongTheSiteLacksLeavesTheLyricsInPlace()
        Dim form As Form1 = ShowForm()
        form.DatabaseSelector.SelectedIndex = 1
        form.RichTextBox1.Text = "previous lyrics"
        form.ArtistTB.Text = "Midnight Orchard"
        Assert.Equal({"Please fill in both textboxes in order to search!"}, Messages(Sub() Click(form.SearchBtn)))
        form.SongTB.Text = "No Such Song"
        Loaded(form, Sub() Click(form.SearchBtn))
        Assert.Equal("previous lyrics", form.RichTextBox1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheLyricsToTheChosenFile()
        Dim form As Form1 = ShowForm()
        form.SongTB.Text = "Let It Grow"
        form.ArtistTB.Text = "Midnight Orchard"
        form.RichTextBox1.Text = "Plant the seed in a rusty can"
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        form.SaveFileDialog1.InitialDirectory = folder
        'The dialog is left as it opens, its proposed name included; only Save is pressed.
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                    If dialog Is Nothing Then Return
                    timer.Stop()
                    dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                End Sub
            timer.Start()
            Click(form.SaveAsBtn)
        End Using
        Assert.Equal("Plant the seed in a rusty can", File.ReadAllText(Path.Combine(folder, "Let It Grow by Midnight Orchard.rtf")))
        form.Close()
    End Sub
End Class
