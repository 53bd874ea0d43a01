Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÇıkışToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrlAçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BağlantılarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazılımİndirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents MediaAçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TarayıcıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AçılışResmiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VarsayılanAçılışResmiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HakkındaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanlıTvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TeletextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YoutubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YotubeMp3ÇeviriciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookVideoDownloaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DilÇevirisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacebookSayfamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeğenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OyunlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AngryBirdsRioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖlümMaçıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GörünümToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarayıcıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BağlantılarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HakkındaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaAçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrlAçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AçılışResmiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanAçılışResmiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtomatikGözAtmaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtomatikGözAtmaDurdurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YayınKaydetmeDiziniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManuelGüncellemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇıkışToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BüyükSimgelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazıTipiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazRengiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanYazıTipiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarsayılanYazıRengiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenişEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarayıcıAnaSayfaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunTamEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeletextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TvRehberiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DilÇevirisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YotubeMp3ÇeviriciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookVideoDownloaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazılımİndirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AngryBirdsRioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖlümMaçıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SnowboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StreetFighterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OyunİndirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanlıTvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookSayfamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeğenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YayınıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavoriSil = New System.Windows.Forms.ToolStripMenuItem()
        Me.KanalıSilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.p7 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.fd = New System.Windows.Forms.FolderBrowserDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramToolStripMenuItem, Me.GörünümToolStripMenuItem, Me.TarayıcıToolStripMenuItem, Me.ProgramlarToolStripMenuItem, Me.OyunlarToolStripMenuItem, Me.BağlantılarToolStripMenuItem, Me.HakkındaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.ProgramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MediaAçToolStripMenuItem, Me.UrlAçToolStripMenuItem, Me.AçılışResmiToolStripMenuItem, Me.VarsayılanAçılışResmiToolStripMenuItem, Me.OtomatikGözAtmaToolStripMenuItem, Me.OtomatikGözAtmaDurdurToolStripMenuItem, Me.YayınKaydetmeDiziniToolStripMenuItem, Me.ManuelGüncellemeToolStripMenuItem, Me.ÇıkışToolStripMenuItem})
        Me.ProgramToolStripMenuItem.Name = "ProgramToolStripMenuItem"
        Me.ProgramToolStripMenuItem.Text = "Program"
        Me.MediaAçToolStripMenuItem.Name = "MediaAçToolStripMenuItem"
        Me.MediaAçToolStripMenuItem.Text = "Media Aç"
        Me.UrlAçToolStripMenuItem.Name = "UrlAçToolStripMenuItem"
        Me.UrlAçToolStripMenuItem.Text = "Url Aç"
        Me.AçılışResmiToolStripMenuItem.Name = "AçılışResmiToolStripMenuItem"
        Me.AçılışResmiToolStripMenuItem.Text = "Açılış Resmi"
        Me.VarsayılanAçılışResmiToolStripMenuItem.Name = "VarsayılanAçılışResmiToolStripMenuItem"
        Me.VarsayılanAçılışResmiToolStripMenuItem.Text = "Varsayılan Açılış Resmi"
        Me.OtomatikGözAtmaToolStripMenuItem.Name = "OtomatikGözAtmaToolStripMenuItem"
        Me.OtomatikGözAtmaToolStripMenuItem.Text = "Otomatik Göz Atma"
        Me.OtomatikGözAtmaDurdurToolStripMenuItem.Name = "OtomatikGözAtmaDurdurToolStripMenuItem"
        Me.OtomatikGözAtmaDurdurToolStripMenuItem.Text = "Otomatik Göz Atma Durdur"
        Me.YayınKaydetmeDiziniToolStripMenuItem.Name = "YayınKaydetmeDiziniToolStripMenuItem"
        Me.YayınKaydetmeDiziniToolStripMenuItem.Text = "Yayın Kaydetme Dizini"
        Me.ManuelGüncellemeToolStripMenuItem.Name = "ManuelGüncellemeToolStripMenuItem"
        Me.ManuelGüncellemeToolStripMenuItem.Text = "Manuel Güncelleme"
        Me.ÇıkışToolStripMenuItem.Name = "ÇıkışToolStripMenuItem"
        Me.ÇıkışToolStripMenuItem.Text = "Çıkış"
        Me.GörünümToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListeToolStripMenuItem, Me.BüyükSimgelerToolStripMenuItem, Me.YazıTipiToolStripMenuItem, Me.YazRengiToolStripMenuItem, Me.VarsayılanYazıTipiToolStripMenuItem, Me.VarsayılanYazıRengiToolStripMenuItem, Me.GenişEkranToolStripMenuItem, Me.TarayıcıAnaSayfaToolStripMenuItem, Me.OyunTamEkranToolStripMenuItem})
        Me.GörünümToolStripMenuItem.Name = "GörünümToolStripMenuItem"
        Me.GörünümToolStripMenuItem.Text = "Görünüm"
        Me.ListeToolStripMenuItem.Name = "ListeToolStripMenuItem"
        Me.ListeToolStripMenuItem.Text = "Liste"
        Me.BüyükSimgelerToolStripMenuItem.Name = "BüyükSimgelerToolStripMenuItem"
        Me.BüyükSimgelerToolStripMenuItem.Text = "Büyük Simgeler"
        Me.YazıTipiToolStripMenuItem.Name = "YazıTipiToolStripMenuItem"
        Me.YazıTipiToolStripMenuItem.Text = "Yazı Tipi"
        Me.YazRengiToolStripMenuItem.Name = "YazRengiToolStripMenuItem"
        Me.YazRengiToolStripMenuItem.Text = "Yaz Rengi"
        Me.VarsayılanYazıTipiToolStripMenuItem.Name = "VarsayılanYazıTipiToolStripMenuItem"
        Me.VarsayılanYazıTipiToolStripMenuItem.Text = "Varsayılan Yazı Tipi"
        Me.VarsayılanYazıRengiToolStripMenuItem.Name = "VarsayılanYazıRengiToolStripMenuItem"
        Me.VarsayılanYazıRengiToolStripMenuItem.Text = "Varsayılan Yazı Rengi"
        Me.GenişEkranToolStripMenuItem.Name = "GenişEkranToolStripMenuItem"
        Me.GenişEkranToolStripMenuItem.Text = "Geniş Ekran"
        Me.TarayıcıAnaSayfaToolStripMenuItem.Name = "TarayıcıAnaSayfaToolStripMenuItem"
        Me.TarayıcıAnaSayfaToolStripMenuItem.Text = "Tarayıcı Ana Sayfa"
        Me.OyunTamEkranToolStripMenuItem.Name = "OyunTamEkranToolStripMenuItem"
        Me.OyunTamEkranToolStripMenuItem.Text = "Oyun Tam Ekran"
        Me.TarayıcıToolStripMenuItem.Name = "TarayıcıToolStripMenuItem"
        Me.TarayıcıToolStripMenuItem.Text = "Tarayıcı"
        Me.ProgramlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TeletextToolStripMenuItem, Me.TvRehberiToolStripMenuItem, Me.DilÇevirisiToolStripMenuItem, Me.YoutubeToolStripMenuItem, Me.YotubeMp3ÇeviriciToolStripMenuItem, Me.FacebookVideoDownloaderToolStripMenuItem, Me.YazılımİndirToolStripMenuItem})
        Me.ProgramlarToolStripMenuItem.Name = "ProgramlarToolStripMenuItem"
        Me.ProgramlarToolStripMenuItem.Text = "Programlar"
        Me.TeletextToolStripMenuItem.Name = "TeletextToolStripMenuItem"
        Me.TeletextToolStripMenuItem.Text = "Teletext"
        Me.TvRehberiToolStripMenuItem.Name = "TvRehberiToolStripMenuItem"
        Me.TvRehberiToolStripMenuItem.Text = "Tv Rehberi"
        Me.DilÇevirisiToolStripMenuItem.Name = "DilÇevirisiToolStripMenuItem"
        Me.DilÇevirisiToolStripMenuItem.Text = "Dil Çevirisi"
        Me.YoutubeToolStripMenuItem.Name = "YoutubeToolStripMenuItem"
        Me.YoutubeToolStripMenuItem.Text = "Youtube"
        Me.YotubeMp3ÇeviriciToolStripMenuItem.Name = "YotubeMp3ÇeviriciToolStripMenuItem"
        Me.YotubeMp3ÇeviriciToolStripMenuItem.Text = "Yotube Mp3 Çevirici"
        Me.FacebookVideoDownloaderToolStripMenuItem.Name = "FacebookVideoDownloaderToolStripMenuItem"
        Me.FacebookVideoDownloaderToolStripMenuItem.Text = "Facebook Video Downloader"
        Me.YazılımİndirToolStripMenuItem.Name = "YazılımİndirToolStripMenuItem"
        Me.YazılımİndirToolStripMenuItem.Text = "Yazılım İndir"
        Me.OyunlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AngryBirdsRioToolStripMenuItem, Me.MarioToolStripMenuItem, Me.ÖlümMaçıToolStripMenuItem, Me.SnowboardToolStripMenuItem, Me.StreetFighterToolStripMenuItem, Me.RallyToolStripMenuItem, Me.OyunİndirToolStripMenuItem})
        Me.OyunlarToolStripMenuItem.Name = "OyunlarToolStripMenuItem"
        Me.OyunlarToolStripMenuItem.Text = "Oyunlar"
        Me.AngryBirdsRioToolStripMenuItem.Name = "AngryBirdsRioToolStripMenuItem"
        Me.AngryBirdsRioToolStripMenuItem.Text = "Angry Birds Rio"
        Me.MarioToolStripMenuItem.Name = "MarioToolStripMenuItem"
        Me.MarioToolStripMenuItem.Text = "Mario"
        Me.ÖlümMaçıToolStripMenuItem.Name = "ÖlümMaçıToolStripMenuItem"
        Me.ÖlümMaçıToolStripMenuItem.Text = "Ölüm Maçı"
        Me.SnowboardToolStripMenuItem.Name = "SnowboardToolStripMenuItem"
        Me.SnowboardToolStripMenuItem.Text = "Snowboard"
        Me.StreetFighterToolStripMenuItem.Name = "StreetFighterToolStripMenuItem"
        Me.StreetFighterToolStripMenuItem.Text = "Street Fighter"
        Me.RallyToolStripMenuItem.Name = "RallyToolStripMenuItem"
        Me.RallyToolStripMenuItem.Text = "Rally"
        Me.OyunİndirToolStripMenuItem.Name = "OyunİndirToolStripMenuItem"
        Me.OyunİndirToolStripMenuItem.Text = "Oyun İndir"
        Me.BağlantılarToolStripMenuItem.Name = "BağlantılarToolStripMenuItem"
        Me.BağlantılarToolStripMenuItem.Text = "Bağlantılar"
        Me.HakkındaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CanlıTvToolStripMenuItem, Me.FacebookSayfamToolStripMenuItem, Me.BeğenToolStripMenuItem})
        Me.HakkındaToolStripMenuItem.Name = "HakkındaToolStripMenuItem"
        Me.HakkındaToolStripMenuItem.Text = "Hakkında"
        Me.CanlıTvToolStripMenuItem.Name = "CanlıTvToolStripMenuItem"
        Me.CanlıTvToolStripMenuItem.Text = "Canlı Tv"
        Me.FacebookSayfamToolStripMenuItem.Name = "FacebookSayfamToolStripMenuItem"
        Me.FacebookSayfamToolStripMenuItem.Text = "Facebook Sayfam"
        Me.BeğenToolStripMenuItem.Name = "BeğenToolStripMenuItem"
        Me.BeğenToolStripMenuItem.Text = "Beğen"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YayınıToolStripMenuItem, Me.FavEkle, Me.FavoriSil, Me.KanalıSilToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.YayınıToolStripMenuItem.Name = "YayınıToolStripMenuItem"
        Me.YayınıToolStripMenuItem.Text = "Yayını"
        Me.FavEkle.Name = "FavEkle"
        Me.FavEkle.Text = "Fav Ekle"
        Me.FavoriSil.Name = "FavoriSil"
        Me.FavoriSil.Text = "Favori Sil"
        Me.KanalıSilToolStripMenuItem.Name = "KanalıSilToolStripMenuItem"
        Me.KanalıSilToolStripMenuItem.Text = "Kanalı Sil"
        '
        'Player
        '
        Me.Player.Location = New System.Drawing.Point(12, 37)
        Me.Player.Name = "Player"
        Me.Player.Size = New System.Drawing.Size(748, 534)
        Me.Player.TabIndex = 1
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(12, 37)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(656, 491)
        Me.WebBrowser2.TabIndex = 2
        Me.WebBrowser2.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 617)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(748, 176)
        Me.WebBrowser1.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"GENERAL", "AFRICA", "ARGENTINA", "ASIA", "BRASIL", "CANADA", "EUROPE", "GERMANY", "INDIA", "JAPAN", "MEXICO", "NETHERLAND", "POLAND", "PORTUGAL", "RUSSIA", "SOUTH KOREA", "SOUTH AMERICA", "SPAIN", "UK", "USA", "FAV", "GAME", "SPORT", "MUSIC", "CINEMA", "DOCUMENTARY", "RADIO", "TURKISH", "MANUEL"})
        Me.ComboBox2.Location = New System.Drawing.Point(772, 37)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(240, 21)
        Me.ComboBox2.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"TV", "RADYO", "YABANCI", "SİNEMA", "BELGESEL", "SPOR", "MÜZİK", "ÇİZGİ FİLM", "DİNİ", "VİDEO", "İNTERAKTİF", "PROGRAM", "OYUN", "FAVORİLER", "EKLENEN", "DİĞER"})
        Me.ComboBox1.Location = New System.Drawing.Point(772, 37)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(240, 21)
        Me.ComboBox1.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(772, 64)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 20)
        Me.TextBox1.TabIndex = 6
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.Images.Add("tv", New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add("radyo", New System.Drawing.Bitmap(16, 16))
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 215
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.Black
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(772, 90)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 703)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 7
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.ListView2.Location = New System.Drawing.Point(772, 90)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(240, 100)
        Me.ListView2.TabIndex = 8
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(772, 90)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(240, 100)
        Me.RichTextBox1.TabIndex = 9
        Me.RichTextBox1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(12, 577)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(50, 577)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(88, 577)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(126, 577)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(164, 577)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(300, 577)
        Me.Label1.Name = "Label1"
        Me.Label1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(300, 594)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 15)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(456, 594)
        Me.Label2.Name = "Label2"
        Me.Label2.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.DarkRed
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Location = New System.Drawing.Point(560, 577)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'p7
        '
        Me.p7.BackColor = System.Drawing.Color.DimGray
        Me.p7.Location = New System.Drawing.Point(12, 37)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(656, 491)
        Me.p7.TabStop = False
        Me.p7.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(772, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(685, 582)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Button1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(40, 40, 40)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.p7)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.White
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Size = New System.Drawing.Size(1040, 844)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
