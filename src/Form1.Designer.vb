<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ChromeThemeContainer1 = New _8th_Note.ChromeThemeContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SaveAsBtn = New _8th_Note.ChromeButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ArtistTB = New System.Windows.Forms.TextBox()
        Me.SongTB = New System.Windows.Forms.TextBox()
        Me.MetroLabelHeader8 = New MetroControls.MetroLabelHeader()
        Me.SearchBtn = New _8th_Note.ChromeButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.OpenFavsFolder = New _8th_Note.ChromeButton()
        Me.UpdateListBtn = New _8th_Note.ChromeButton()
        Me.LoadSelectedBtn = New _8th_Note.ChromeButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.RemoveAllBtn = New _8th_Note.ChromeButton()
        Me.AddFavoriteBtn = New _8th_Note.ChromeButton()
        Me.MetroLabelHeader9 = New MetroControls.MetroLabelHeader()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MetroLabelHeader10 = New MetroControls.MetroLabelHeader()
        Me.MetroLabelHeader6 = New MetroControls.MetroLabelHeader()
        Me.MetroLabelHeader1 = New MetroControls.MetroLabelHeader()
        Me.DatabaseSelector = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Icons8Link = New System.Windows.Forms.LinkLabel()
        Me.MetroLabelHeader11 = New MetroControls.MetroLabelHeader()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MetroLabelHeader7 = New MetroControls.MetroLabelHeader()
        Me.MetroLabel4 = New MetroControls.MetroLabel()
        Me.MetroLabel3 = New MetroControls.MetroLabel()
        Me.MetroLabelHeader5 = New MetroControls.MetroLabelHeader()
        Me.MetroLabel2 = New MetroControls.MetroLabel()
        Me.MetroLabelHeader4 = New MetroControls.MetroLabelHeader()
        Me.MetroLabelHeader3 = New MetroControls.MetroLabelHeader()
        Me.MetroLabel1 = New MetroControls.MetroLabel()
        Me.MetroLabelHeader2 = New MetroControls.MetroLabelHeader()
        Me.ChromeThemeContainer1.SuspendLayout
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage2.SuspendLayout
        CType(Me.NumericUpDown1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage3.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "rtf"
        Me.SaveFileDialog1.Filter = "Rich Text Format|*.rtf|Text File|*.txt|All Files|*.*"
        Me.SaveFileDialog1.Title = "Save Lyrics to a File!"
        '
        'ChromeThemeContainer1
        '
        Me.ChromeThemeContainer1.BackColor = System.Drawing.Color.White
        Me.ChromeThemeContainer1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ChromeThemeContainer1.Controls.Add(Me.TabControl1)
        Me.ChromeThemeContainer1.Customization = "AAAA/1paWv9ycnL/"
        Me.ChromeThemeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChromeThemeContainer1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.ChromeThemeContainer1.Image = Nothing
        Me.ChromeThemeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ChromeThemeContainer1.Movable = true
        Me.ChromeThemeContainer1.Name = "ChromeThemeContainer1"
        Me.ChromeThemeContainer1.NoRounding = false
        Me.ChromeThemeContainer1.Sizable = false
        Me.ChromeThemeContainer1.Size = New System.Drawing.Size(720, 533)
        Me.ChromeThemeContainer1.SmartBounds = true
        Me.ChromeThemeContainer1.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.ChromeThemeContainer1.TabIndex = 0
        Me.ChromeThemeContainer1.Text = "8th Note - A Lyrics Searcher"
        Me.ChromeThemeContainer1.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.ChromeThemeContainer1.Transparent = false
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.HotTrack = true
        Me.TabControl1.Location = New System.Drawing.Point(0, 32)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = true
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(724, 503)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SaveAsBtn)
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ArtistTB)
        Me.TabPage1.Controls.Add(Me.SongTB)
        Me.TabPage1.Controls.Add(Me.MetroLabelHeader8)
        Me.TabPage1.Controls.Add(Me.SearchBtn)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(716, 475)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Search"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'SaveAsBtn
        '
        Me.SaveAsBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.SaveAsBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.SaveAsBtn.Image = Nothing
        Me.SaveAsBtn.Location = New System.Drawing.Point(636, 6)
        Me.SaveAsBtn.Name = "SaveAsBtn"
        Me.SaveAsBtn.NoRounding = false
        Me.SaveAsBtn.Size = New System.Drawing.Size(68, 29)
        Me.SaveAsBtn.TabIndex = 4
        Me.SaveAsBtn.Text = "Save As..."
        Me.SaveAsBtn.Transparent = false
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 38)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = true
        Me.RichTextBox1.Size = New System.Drawing.Size(691, 427)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(300, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "by"
        '
        'ArtistTB
        '
        Me.ArtistTB.Location = New System.Drawing.Point(326, 9)
        Me.ArtistTB.Name = "ArtistTB"
        Me.ArtistTB.Size = New System.Drawing.Size(205, 23)
        Me.ArtistTB.TabIndex = 2
        '
        'SongTB
        '
        Me.SongTB.Location = New System.Drawing.Point(89, 9)
        Me.SongTB.Name = "SongTB"
        Me.SongTB.Size = New System.Drawing.Size(205, 23)
        Me.SongTB.TabIndex = 1
        '
        'MetroLabelHeader8
        '
        Me.MetroLabelHeader8.AutoSize = true
        Me.MetroLabelHeader8.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader8.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader8.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader8.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader8.Location = New System.Drawing.Point(8, 0)
        Me.MetroLabelHeader8.Name = "MetroLabelHeader8"
        Me.MetroLabelHeader8.Size = New System.Drawing.Size(75, 30)
        Me.MetroLabelHeader8.TabIndex = 0
        Me.MetroLabelHeader8.Text = "Search"
        Me.MetroLabelHeader8.UseHoverMode = false
        '
        'SearchBtn
        '
        Me.SearchBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.SearchBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.SearchBtn.Image = Nothing
        Me.SearchBtn.Location = New System.Drawing.Point(537, 6)
        Me.SearchBtn.Name = "SearchBtn"
        Me.SearchBtn.NoRounding = false
        Me.SearchBtn.Size = New System.Drawing.Size(93, 29)
        Me.SearchBtn.TabIndex = 3
        Me.SearchBtn.Text = "Search!"
        Me.SearchBtn.Transparent = false
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.OpenFavsFolder)
        Me.TabPage4.Controls.Add(Me.UpdateListBtn)
        Me.TabPage4.Controls.Add(Me.LoadSelectedBtn)
        Me.TabPage4.Controls.Add(Me.ListBox1)
        Me.TabPage4.Controls.Add(Me.RemoveAllBtn)
        Me.TabPage4.Controls.Add(Me.AddFavoriteBtn)
        Me.TabPage4.Controls.Add(Me.MetroLabelHeader9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(716, 475)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Favorites"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'OpenFavsFolder
        '
        Me.OpenFavsFolder.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.OpenFavsFolder.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.OpenFavsFolder.Image = Nothing
        Me.OpenFavsFolder.Location = New System.Drawing.Point(13, 239)
        Me.OpenFavsFolder.Name = "OpenFavsFolder"
        Me.OpenFavsFolder.NoRounding = false
        Me.OpenFavsFolder.Size = New System.Drawing.Size(81, 29)
        Me.OpenFavsFolder.TabIndex = 3
        Me.OpenFavsFolder.Text = "Open Folder..."
        Me.OpenFavsFolder.Transparent = false
        '
        'UpdateListBtn
        '
        Me.UpdateListBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.UpdateListBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.UpdateListBtn.Image = Nothing
        Me.UpdateListBtn.Location = New System.Drawing.Point(13, 116)
        Me.UpdateListBtn.Name = "UpdateListBtn"
        Me.UpdateListBtn.NoRounding = false
        Me.UpdateListBtn.Size = New System.Drawing.Size(81, 29)
        Me.UpdateListBtn.TabIndex = 2
        Me.UpdateListBtn.Text = "Update List"
        Me.UpdateListBtn.Transparent = false
        '
        'LoadSelectedBtn
        '
        Me.LoadSelectedBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.LoadSelectedBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.LoadSelectedBtn.Image = Nothing
        Me.LoadSelectedBtn.Location = New System.Drawing.Point(13, 170)
        Me.LoadSelectedBtn.Name = "LoadSelectedBtn"
        Me.LoadSelectedBtn.NoRounding = false
        Me.LoadSelectedBtn.Size = New System.Drawing.Size(81, 29)
        Me.LoadSelectedBtn.TabIndex = 1
        Me.LoadSelectedBtn.Text = "Load Song"
        Me.LoadSelectedBtn.Transparent = false
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.FormattingEnabled = true
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(108, 33)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(596, 420)
        Me.ListBox1.TabIndex = 0
        '
        'RemoveAllBtn
        '
        Me.RemoveAllBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.RemoveAllBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.RemoveAllBtn.Image = Nothing
        Me.RemoveAllBtn.Location = New System.Drawing.Point(13, 81)
        Me.RemoveAllBtn.Name = "RemoveAllBtn"
        Me.RemoveAllBtn.NoRounding = false
        Me.RemoveAllBtn.Size = New System.Drawing.Size(81, 29)
        Me.RemoveAllBtn.TabIndex = 0
        Me.RemoveAllBtn.Text = "Remove All"
        Me.RemoveAllBtn.Transparent = false
        '
        'AddFavoriteBtn
        '
        Me.AddFavoriteBtn.Customization = "7e3t//Ly8v/r6+v/5ubm/+vr6//f39//p6en/zw8PP8UFBT/gICA/w=="
        Me.AddFavoriteBtn.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.AddFavoriteBtn.Image = Nothing
        Me.AddFavoriteBtn.Location = New System.Drawing.Point(13, 46)
        Me.AddFavoriteBtn.Name = "AddFavoriteBtn"
        Me.AddFavoriteBtn.NoRounding = false
        Me.AddFavoriteBtn.Size = New System.Drawing.Size(81, 29)
        Me.AddFavoriteBtn.TabIndex = 0
        Me.AddFavoriteBtn.Text = "Add Favorite"
        Me.AddFavoriteBtn.Transparent = false
        '
        'MetroLabelHeader9
        '
        Me.MetroLabelHeader9.AutoSize = true
        Me.MetroLabelHeader9.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader9.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader9.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader9.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader9.Location = New System.Drawing.Point(8, 0)
        Me.MetroLabelHeader9.Name = "MetroLabelHeader9"
        Me.MetroLabelHeader9.Size = New System.Drawing.Size(94, 30)
        Me.MetroLabelHeader9.TabIndex = 0
        Me.MetroLabelHeader9.Text = "Favorites"
        Me.MetroLabelHeader9.UseHoverMode = false
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.NumericUpDown1)
        Me.TabPage2.Controls.Add(Me.MetroLabelHeader10)
        Me.TabPage2.Controls.Add(Me.MetroLabelHeader6)
        Me.TabPage2.Controls.Add(Me.MetroLabelHeader1)
        Me.TabPage2.Controls.Add(Me.DatabaseSelector)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(716, 475)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Preferences"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDown1.Location = New System.Drawing.Point(299, 271)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(119, 23)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.ThousandsSeparator = true
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MetroLabelHeader10
        '
        Me.MetroLabelHeader10.AutoSize = true
        Me.MetroLabelHeader10.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader10.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader10.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader10.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader10.Location = New System.Drawing.Point(294, 238)
        Me.MetroLabelHeader10.Name = "MetroLabelHeader10"
        Me.MetroLabelHeader10.Size = New System.Drawing.Size(124, 30)
        Me.MetroLabelHeader10.TabIndex = 0
        Me.MetroLabelHeader10.Text = "Lyrics Zoom"
        Me.MetroLabelHeader10.UseHoverMode = false
        '
        'MetroLabelHeader6
        '
        Me.MetroLabelHeader6.AutoSize = true
        Me.MetroLabelHeader6.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader6.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader6.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader6.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader6.Location = New System.Drawing.Point(8, 0)
        Me.MetroLabelHeader6.Name = "MetroLabelHeader6"
        Me.MetroLabelHeader6.Size = New System.Drawing.Size(120, 30)
        Me.MetroLabelHeader6.TabIndex = 0
        Me.MetroLabelHeader6.Text = "Preferences"
        Me.MetroLabelHeader6.UseHoverMode = false
        '
        'MetroLabelHeader1
        '
        Me.MetroLabelHeader1.AutoSize = true
        Me.MetroLabelHeader1.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader1.Location = New System.Drawing.Point(294, 179)
        Me.MetroLabelHeader1.Name = "MetroLabelHeader1"
        Me.MetroLabelHeader1.Size = New System.Drawing.Size(100, 30)
        Me.MetroLabelHeader1.TabIndex = 0
        Me.MetroLabelHeader1.Text = "Database"
        Me.MetroLabelHeader1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MetroLabelHeader1.UseHoverMode = false
        '
        'DatabaseSelector
        '
        Me.DatabaseSelector.Cursor = System.Windows.Forms.Cursors.Default
        Me.DatabaseSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DatabaseSelector.FormattingEnabled = true
        Me.DatabaseSelector.Items.AddRange(New Object() {"Songlyrics.com", "Viewlyrics.com"})
        Me.DatabaseSelector.Location = New System.Drawing.Point(299, 212)
        Me.DatabaseSelector.Name = "DatabaseSelector"
        Me.DatabaseSelector.Size = New System.Drawing.Size(119, 23)
        Me.DatabaseSelector.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Icons8Link)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader11)
        Me.TabPage3.Controls.Add(Me.WebBrowser1)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader7)
        Me.TabPage3.Controls.Add(Me.MetroLabel4)
        Me.TabPage3.Controls.Add(Me.MetroLabel3)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader5)
        Me.TabPage3.Controls.Add(Me.MetroLabel2)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader4)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader3)
        Me.TabPage3.Controls.Add(Me.MetroLabel1)
        Me.TabPage3.Controls.Add(Me.MetroLabelHeader2)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(716, 475)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "About"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"),System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(229, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(258, 142)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = false
        '
        'Icons8Link
        '
        Me.Icons8Link.AutoSize = true
        Me.Icons8Link.Location = New System.Drawing.Point(299, 296)
        Me.Icons8Link.Name = "Icons8Link"
        Me.Icons8Link.Size = New System.Drawing.Size(41, 15)
        Me.Icons8Link.TabIndex = 0
        Me.Icons8Link.TabStop = true
        Me.Icons8Link.Text = "Icons8"
        '
        'MetroLabelHeader11
        '
        Me.MetroLabelHeader11.AutoSize = true
        Me.MetroLabelHeader11.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader11.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader11.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader11.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader11.Location = New System.Drawing.Point(297, 266)
        Me.MetroLabelHeader11.Name = "MetroLabelHeader11"
        Me.MetroLabelHeader11.Size = New System.Drawing.Size(61, 30)
        Me.MetroLabelHeader11.TabIndex = 0
        Me.MetroLabelHeader11.Text = "Icons"
        Me.MetroLabelHeader11.UseHoverMode = false
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = false
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = false
        Me.WebBrowser1.Location = New System.Drawing.Point(622, 16)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = true
        Me.WebBrowser1.Size = New System.Drawing.Size(73, 69)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Visible = false
        '
        'MetroLabelHeader7
        '
        Me.MetroLabelHeader7.AutoSize = true
        Me.MetroLabelHeader7.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader7.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader7.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader7.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader7.Location = New System.Drawing.Point(8, 0)
        Me.MetroLabelHeader7.Name = "MetroLabelHeader7"
        Me.MetroLabelHeader7.Size = New System.Drawing.Size(70, 30)
        Me.MetroLabelHeader7.TabIndex = 0
        Me.MetroLabelHeader7.Text = "About"
        Me.MetroLabelHeader7.UseHoverMode = false
        '
        'MetroLabel4
        '
        Me.MetroLabel4.AutoSize = true
        Me.MetroLabel4.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MetroLabel4.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel4.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabel4.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel4.Location = New System.Drawing.Point(299, 236)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Size = New System.Drawing.Size(87, 15)
        Me.MetroLabel4.TabIndex = 0
        Me.MetroLabel4.Text = "songlyrics.com"
        Me.MetroLabel4.UseHoverMode = false
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = true
        Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MetroLabel3.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel3.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabel3.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel3.Location = New System.Drawing.Point(299, 251)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(85, 15)
        Me.MetroLabel3.TabIndex = 0
        Me.MetroLabel3.Text = "viewlyrics.com"
        Me.MetroLabel3.UseHoverMode = false
        '
        'MetroLabelHeader5
        '
        Me.MetroLabelHeader5.AutoSize = true
        Me.MetroLabelHeader5.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader5.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader5.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader5.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader5.Location = New System.Drawing.Point(297, 206)
        Me.MetroLabelHeader5.Name = "MetroLabelHeader5"
        Me.MetroLabelHeader5.Size = New System.Drawing.Size(63, 30)
        Me.MetroLabelHeader5.TabIndex = 0
        Me.MetroLabelHeader5.Text = "Lyrics"
        Me.MetroLabelHeader5.UseHoverMode = false
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = true
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MetroLabel2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel2.Location = New System.Drawing.Point(323, 115)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(63, 15)
        Me.MetroLabel2.TabIndex = 0
        Me.MetroLabel2.Text = "version 1.3"
        Me.MetroLabel2.UseHoverMode = false
        '
        'MetroLabelHeader4
        '
        Me.MetroLabelHeader4.AutoSize = true
        Me.MetroLabelHeader4.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader4.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader4.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader4.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader4.Location = New System.Drawing.Point(8, 432)
        Me.MetroLabelHeader4.Name = "MetroLabelHeader4"
        Me.MetroLabelHeader4.Size = New System.Drawing.Size(0, 30)
        Me.MetroLabelHeader4.TabIndex = 0
        Me.MetroLabelHeader4.UseHoverMode = false
        '
        'MetroLabelHeader3
        '
        Me.MetroLabelHeader3.AutoSize = true
        Me.MetroLabelHeader3.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader3.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader3.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader3.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader3.Location = New System.Drawing.Point(380, 435)
        Me.MetroLabelHeader3.Name = "MetroLabelHeader3"
        Me.MetroLabelHeader3.Size = New System.Drawing.Size(324, 30)
        Me.MetroLabelHeader3.TabIndex = 0
        Me.MetroLabelHeader3.Text = "© 2014-2015 evtazo"
        Me.MetroLabelHeader3.UseHoverMode = false
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = true
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(299, 191)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(116, 15)
        Me.MetroLabel1.TabIndex = 0
        Me.MetroLabel1.Text = "evtazo"
        Me.MetroLabel1.UseHoverMode = false
        '
        'MetroLabelHeader2
        '
        Me.MetroLabelHeader2.AutoSize = true
        Me.MetroLabelHeader2.Font = New System.Drawing.Font("Segoe UI Light", 16!)
        Me.MetroLabelHeader2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(148,Byte),Integer), CType(CType(29,Byte),Integer))
        Me.MetroLabelHeader2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader2.Location = New System.Drawing.Point(297, 161)
        Me.MetroLabelHeader2.Name = "MetroLabelHeader2"
        Me.MetroLabelHeader2.Size = New System.Drawing.Size(107, 30)
        Me.MetroLabelHeader2.TabIndex = 0
        Me.MetroLabelHeader2.Text = "Developer"
        Me.MetroLabelHeader2.UseHoverMode = false
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 533)
        Me.Controls.Add(Me.ChromeThemeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.ShowIcon = false
        Me.Text = "Form1"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.ChromeThemeContainer1.ResumeLayout(false)
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage4.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        CType(Me.NumericUpDown1,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents MetroLabelHeader8 As MetroControls.MetroLabelHeader
    Friend WithEvents SearchBtn As _8th_Note.ChromeButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents MetroLabelHeader6 As MetroControls.MetroLabelHeader
    Friend WithEvents MetroLabelHeader1 As MetroControls.MetroLabelHeader
    Friend WithEvents DatabaseSelector As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents MetroLabelHeader7 As MetroControls.MetroLabelHeader
    Friend WithEvents MetroLabel4 As MetroControls.MetroLabel
    Friend WithEvents MetroLabel3 As MetroControls.MetroLabel
    Friend WithEvents MetroLabelHeader5 As MetroControls.MetroLabelHeader
    Friend WithEvents MetroLabel2 As MetroControls.MetroLabel
    Friend WithEvents MetroLabelHeader4 As MetroControls.MetroLabelHeader
    Friend WithEvents MetroLabelHeader3 As MetroControls.MetroLabelHeader
    Friend WithEvents MetroLabel1 As MetroControls.MetroLabel
    Friend WithEvents MetroLabelHeader2 As MetroControls.MetroLabelHeader
    Friend WithEvents ChromeThemeContainer1 As _8th_Note.ChromeThemeContainer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents MetroLabelHeader9 As MetroControls.MetroLabelHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ArtistTB As System.Windows.Forms.TextBox
    Friend WithEvents SongTB As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents RemoveAllBtn As _8th_Note.ChromeButton
    Friend WithEvents AddFavoriteBtn As _8th_Note.ChromeButton
    Friend WithEvents LoadSelectedBtn As _8th_Note.ChromeButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MetroLabelHeader10 As MetroControls.MetroLabelHeader
    Friend WithEvents UpdateListBtn As _8th_Note.ChromeButton
    Friend WithEvents Icons8Link As System.Windows.Forms.LinkLabel
    Friend WithEvents MetroLabelHeader11 As MetroControls.MetroLabelHeader
    Friend WithEvents OpenFavsFolder As _8th_Note.ChromeButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveAsBtn As _8th_Note.ChromeButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
