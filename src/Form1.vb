' Holds the main window's state: a WebClient whose events the form can handle, VB collections and
' flags that other parts of the form read and set, a server base address, and the controls the
' designer declares. The constructor builds those controls through InitializeComponent, and
' Dispose releases the designer's component container before the base form cleans up.
Imports System.Net
Imports System.Threading
Imports System.ComponentModel
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the form's methods can handle this client's events with Handles
    ''' clauses; the client exists as soon as the form is constructed.
    ''' </summary>
    Private WithEvents WC As New WebClient
    Dim save As New save
	Dim sifre As New ulas
	''' <summary>
	''' Microsoft.VisualBasic.Collection is indexed from 1, not 0, so loops over this and the other
	''' collections here must start at 1.
	''' </summary>
	Public dwn As New Collection
	Public dsay As Integer
	Dim upd As New Collection
	Dim upd2 As New Collection
	''' <summary>
	''' Starts True and stays so until other code clears it.
	''' </summary>
	Public firstrun As Boolean = True
	''' <summary>
	''' The address ends in a slash, so a name appended to it directly lands under the kanal2
	''' folder.
	''' </summary>
	Public server As String = "http://channels.example/kanal2/"
	Dim list As New tv
	Public tara As Integer
	Public sec As Boolean
	Public videortmp As Boolean


	Dim klist As New Collection
	Dim cname As New Collection
	Public listeDosyasi As String
	''' <summary>
	''' Every flag declared on this line starts False until set.
	''' </summary>
	Public oyun, tvicon, mych, fav, Mouse, sb As Boolean
	Public t1, t2 As Integer
	Public liste As New Collection
	Public liste2 As New Collection
	''' <summary>
	''' Shared, so the recording class sees the window's values on BackgroundWorker1's thread,
	''' where the default instance of Form1 is a new form.
	''' </summary>
	Public Shared yayin, output As String

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields below stay Nothing
    ''' until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even when disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so only an explicit
            ' Dispose releases the designer's components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These WithEvents fields are only declared here; InitializeComponent assigns them, and
    ''' assigning one hooks up any handlers that name it.
    ''' </summary>
    Friend WithEvents SnowboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtomatikGözAtmaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtomatikGözAtmaDurdurToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StreetFighterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TarayıcıAnaSayfaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GörünümToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BüyükSimgelerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents YazıTipiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazRengiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents VarsayılanYazıTipiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VarsayılanYazıRengiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenişEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TvRehberiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents YayınıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' DoWork runs on a pool thread, while ProgressChanged and RunWorkerCompleted come back on the
    ''' UI thread when RunWorkerAsync is called from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents YayınKaydetmeDiziniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OyunİndirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OyunTamEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavEkle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavoriSil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ManuelGüncellemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KanalıSilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
