Imports System.IO
Public Class Form1
    Dim favsPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\8thNote"
    Dim favsFile As String = favsPath & "\favs.txt"
    ' Read before InitializeComponent, whose NumericUpDown1.Value = 1 reaches the Zoom setting
    ' through NumericUpDown1_ValueChanged.
    Dim savedZoom As Integer = My.Settings.Zoom
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fixes the design-time size as the floor so the window cannot be shrunk below the layout.
        Me.MinimumSize = New Size(Me.Width, Me.Height)

        'Seeing if there is an available Internet connect
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("You are not connected to the Internet! 8th Note might not work as expected!")
        End If

        'Loads settings
        If My.Settings.Database = 0 Then
            DatabaseSelector.SelectedIndex = 0
        ElseIf My.Settings.Database = 1 Then
            DatabaseSelector.SelectedIndex = 1
        End If
        NumericUpDown1.Value = savedZoom
        RichTextBox1.ZoomFactor = My.Settings.Zoom

        'Create file & directory if they do not exist already
        If Not Directory.Exists(favsPath) Then  'If the directory does not exist...
            Directory.CreateDirectory(favsPath)  'Create the directory for the settings file
        End If
        If Not File.Exists(favsFile) Then  'If the file does not exist...
            ' File.Create returns an open stream, so it is disposed to release the file for the
            ' later read and append calls.
            File.Create(favsFile).Dispose()  'Create the favorites file
        End If

        UpdateList()
    End Sub
    Private Sub SearchBtn_Click(sender As Object, e As EventArgs) Handles SearchBtn.Click
        Search()
    End Sub
    Private Sub ArtistTB_KeyDown(sender As Object, e As KeyEventArgs) Handles ArtistTB.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from reaching the textbox once it has started a search.
            e.SuppressKeyPress = True
            Search()
        End If
    End Sub
    Private Sub Search()
        If My.Computer.Network.IsAvailable Then  'If there is an Internet connection
            If Not SongTB.Text = "" And Not ArtistTB.Text = "" Then  'If both textboxes are not empty
                If My.Settings.Database = 1 Then
                    ' Song comes before artist here, URL-encoded with spaces as "+", e.g. "Let It Be"
                    ' by "The Beatles" gives lyrics/Let+It+Be/The+Beatles.
                    Dim link As String = "http://www.viewlyrics.com/lyrics/"
                    link += System.Net.WebUtility.UrlEncode(SongTB.Text)
                    link += "/"
                    link += System.Net.WebUtility.UrlEncode(ArtistTB.Text)
                    WebBrowser1.Navigate(link)
                ElseIf My.Settings.Database = 0 Then
                    ' Artist comes before song here, with spaces, apostrophes and brackets as "-" and
                    ' the rest URL-encoded, e.g. "Don't Stop" by "Queen" gives Queen/Don-t-Stop-lyrics.
                    Dim link As String = "http://www.songlyrics.com/"
                    link += System.Net.WebUtility.UrlEncode(ArtistTB.Text.Replace(" ", "-").Replace("'", "-").Replace("(", "-").Replace(")", "-"))
                    link += "/"
                    link += System.Net.WebUtility.UrlEncode(SongTB.Text.Replace(" ", "-").Replace("'", "-").Replace("(", "-").Replace(")", "-"))
                    link += "-lyrics"
                    WebBrowser1.Navigate(link)
                End If
            Else
                MsgBox("Please fill in both textboxes in order to search!")
            End If
        Else
            MsgBox("You are not connected to the Internet! Connect to the Internet to search for lyrics!")
        End If
    End Sub
    ''' <summary>
    ''' If the expected element is absent, the previous lyrics stay on screen.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If My.Settings.Database = 1 Then
            'Making sure the element actually exists
            If WebBrowser1.Document.GetElementById("ctl00_cphBody_LyricsContent") IsNot Nothing Then
                ' The replace is case-sensitive, so only "<BR>" is changed and other tags stay in
                ' the text.
                RichTextBox1.Text = WebBrowser1.Document.GetElementById("ctl00_cphBody_LyricsContent").InnerHtml.Replace("<BR>", "")
            End If
        ElseIf My.Settings.Database = 0 Then
            If WebBrowser1.Document.GetElementById("songLyricsDiv") IsNot Nothing Then
                RichTextBox1.Text = WebBrowser1.Document.GetElementById("songLyricsDiv").InnerHtml.Replace("<BR>", Environment.NewLine)
            End If
        End If
    End Sub
    Private Sub DatabaseSelector_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DatabaseSelector.SelectedIndexChanged
        My.Settings.Database = DatabaseSelector.SelectedIndex
        My.Settings.Save()
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' The up-down box limits the zoom to the range 1 to 4.
        My.Settings.Zoom = NumericUpDown1.Value
        RichTextBox1.ZoomFactor = My.Settings.Zoom
    End Sub
    Private Sub UpdateList()
        ListBox1.Items.Clear()
        Dim favs As String() = File.ReadAllLines(favsFile)
        Dim favorite As String
        For Each favorite In favs
            ListBox1.Items.Add(favorite)
        Next
    End Sub
    Private Sub AddFavoriteBtn_Click(sender As Object, e As EventArgs) Handles AddFavoriteBtn.Click
        Using w As StreamWriter = File.AppendText(favsFile)
            ' The " by " separator is what LoadItem splits on.
            w.WriteLine(SongTB.Text & " by " & ArtistTB.Text)
            w.Close()
        End Using
        UpdateList()
        MsgBox("Successfully added a favorite!")
    End Sub
    Private Sub RemoveAllBtn_Click(sender As Object, e As EventArgs) Handles RemoveAllBtn.Click
        Dim w As StreamWriter = New StreamWriter(favsFile, False) 'Overwrites all the content
        ' Leaves one empty line, so the list shows a single blank item.
        w.WriteLine("") 'Write a blankspace
        w.Close()
        UpdateList()
        MsgBox("Succesfully removed all favorites!")
    End Sub
    Private Sub UpdateListBtn_Click(sender As Object, e As EventArgs) Handles UpdateListBtn.Click
        UpdateList()
    End Sub
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        LoadItem()
    End Sub
    Private Sub LoadSelectedBtn_Click(sender As Object, e As EventArgs) Handles LoadSelectedBtn.Click
        LoadItem()
    End Sub
    Private Sub LoadItem()
        If ListBox1.SelectedIndex >= 0 Then
            Dim fullSelectedItem As String = ListBox1.SelectedItem
            ' An entry with no song or artist gives fewer than two parts. A title that itself
            ' contains " by " splits into extra parts, so the artist is the last part.
            Dim parts As String() = fullSelectedItem.Split(New String() {" by "}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length < 2 Then
                MsgBox("There is no song to load!")
                Exit Sub
            End If
            SongTB.Text = String.Join(" by ", parts, 0, parts.Length - 1)
            ArtistTB.Text = parts(parts.Length - 1)
            MsgBox("Successfully loaded " & ListBox1.SelectedItem & "!")
        Else
            MsgBox("There is no song to load!")
        End If
    End Sub
    Private Sub OpenFavsFolder_Click(sender As Object, e As EventArgs) Handles OpenFavsFolder.Click
        System.Diagnostics.Process.Start(favsPath)
    End Sub
    Private Sub SaveAsBtn_Click(sender As Object, e As EventArgs) Handles SaveAsBtn.Click
        SaveFileDialog1.FileName = SongTB.Text & " by " & ArtistTB.Text
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            File.WriteAllText(SaveFileDialog1.FileName, RichTextBox1.Text)
        End If
    End Sub
    Private Sub Icons8Link_Click(sender As Object, e As EventArgs) Handles Icons8Link.Click
        Process.Start("http://www.icons8.com")
    End Sub
End Class
