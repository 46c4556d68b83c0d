Imports System.IO

Public Class FavouritesTests

    <Fact>
    Public Sub AddFavoriteAppendsTheSongAfterTheOthers()
        Dim form As Form1 = ShowForm("Let It Grow by Midnight Orchard")
        form.SongTB.Text = "Don't Stop (The Rain)"
        form.ArtistTB.Text = "The Paper Lanterns"
        Assert.Equal({"Successfully added a favorite!"}, Messages(Sub() Click(form.AddFavoriteBtn)))
        Dim expected As String() = {"Let It Grow by Midnight Orchard", "Don't Stop (The Rain) by The Paper Lanterns"}
        Assert.Equal(expected, File.ReadAllLines(FavsFile))
        Assert.Equal(expected, form.ListBox1.Items.Cast(Of String)())
        form.Close()
    End Sub

    <Fact>
    Public Sub LoadSongAndDoubleClickFillTheSearchBoxes()
        Dim form As Form1 = ShowForm("Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle", "Waiting by the Door by Copper Kettle")
        form.ListBox1.SelectedIndex = 0
        Assert.Equal({"Successfully loaded Let It Grow by Midnight Orchard!"}, Messages(Sub() Click(form.LoadSelectedBtn)))
        Assert.Equal("Let It Grow", form.SongTB.Text)
        Assert.Equal("Midnight Orchard", form.ArtistTB.Text)

        Dim secondItem As Rectangle = form.ListBox1.GetItemRectangle(1)
        Messages(Sub()
                     Send(form.ListBox1, ButtonDown, 1, 5, secondItem.Y + 2)
                     Send(form.ListBox1, ButtonUp, 0, 5, secondItem.Y + 2)
                     Send(form.ListBox1, DoubleClick, 1, 5, secondItem.Y + 2)
                     Send(form.ListBox1, ButtonUp, 0, 5, secondItem.Y + 2)
                 End Sub)
        Assert.Equal("Sunday's Tune (Live)", form.SongTB.Text)
        Assert.Equal("Copper Kettle", form.ArtistTB.Text)

        'The artist follows the last " by ", as the title may hold one.
        form.ListBox1.SelectedIndex = 2
        Messages(Sub() Click(form.LoadSelectedBtn))
        Assert.Equal("Waiting by the Door", form.SongTB.Text)
        Assert.Equal("Copper Kettle", form.ArtistTB.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub NoSelectionOrABlankEntryHasNoSongToLoad()
        Dim form As Form1 = ShowForm("", "Let It Grow by Midnight Orchard")
        form.SongTB.Text = "typed song"
        form.ArtistTB.Text = "typed artist"
        Assert.Equal({"There is no song to load!"}, Messages(Sub() Click(form.LoadSelectedBtn)))
        form.ListBox1.SelectedIndex = 0
        Assert.Equal({"There is no song to load!"}, Messages(Sub() Click(form.LoadSelectedBtn)))
        Assert.Equal("typed song", form.SongTB.Text)
        Assert.Equal("typed artist", form.ArtistTB.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub RemoveAllLeavesASingleBlankItem()
        Dim form As Form1 = ShowForm("Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle")
        Assert.Equal({"Succesfully removed all favorites!"}, Messages(Sub() Click(form.RemoveAllBtn)))
        Assert.Equal({""}, File.ReadAllLines(FavsFile))
        Assert.Equal({""}, form.ListBox1.Items.Cast(Of String)())
        form.Close()
    End Sub

    <Fact>
    Public Sub ClickingUpdateListShowsLinesWrittenOutsideTheProgram()
        Dim form As Form1 = ShowForm("Let It Grow by Midnight Orchard")
        File.AppendAllText(FavsFile, "Sunday's Tune (Live) by Copper Kettle" & Environment.NewLine)
        Click(form.UpdateListBtn)
        Assert.Equal({"Let It Grow by Midnight Orchard", "Sunday's Tune (Live) by Copper Kettle"}, form.ListBox1.Items.Cast(Of String)())
        form.Close()
    End Sub
End Class
