Imports System.Threading
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread, where the program's default instances live, as they do in the
''' program; the program's files go to a fresh folder (current folder, AppData, settings). A modal
''' window (InputBox, MsgBox, a file dialog) is answered from a timer while it is up, so no test
''' waits on it.
''' </summary>
Module Ui
    Private ReadOnly isler As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly cevaplar As New Queue(Of Action(Of Form))
    Private ReadOnly hatalar As New List(Of Exception)
    Private sonPencere As Form
    Private sayac As Integer
    Public ReadOnly Kok As String = Path.Combine(Path.GetTempPath(), "nortemex-test-" & Guid.NewGuid.ToString("N"))
    ''' <summary>The texts of each modal window answered, in order.</summary>
    Public ReadOnly Gorulen As New List(Of String)
    ''' <summary>The region the window showed when it opened.</summary>
    Public IlkBolge As Object
    Private ReadOnly Hazir As Boolean = Kur()

    Private Function Kur() As Boolean
        Directory.CreateDirectory(Kok)
        For Each ad In {"guncel.dat", "intro.jpg"}
            File.Copy(ad, Path.Combine(Kok, ad))
        Next
        Environment.CurrentDirectory = Kok
        ' Mono's file dialogs refuse a file while the folder they start in, the desktop, is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Kok, "appdata"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Kok, "local"))
        Dim t As New Thread(Sub()
                                Dim zamanlayici As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler zamanlayici.Tick, AddressOf Yanitla
                                AddHandler Application.ThreadException, Sub(s, e) hatalar.Add(e.Exception)
                                zamanlayici.Start()
                                For Each i In isler.GetConsumingEnumerable()
                                    i()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return True
    End Function

    Sub Run(ByVal act As Action)
        Dim hata As Exception = Nothing
        Dim bitti As New ManualResetEventSlim
        isler.Add(Sub()
                      Try
                          cevaplar.Clear()
                          Gorulen.Clear()
                          hatalar.Clear()
                          If Not F().Visible Then
                              F().Show()
                              IlkBolge = F().ComboBox2.SelectedItem
                          End If
                          act()
                          If hatalar.Count > 0 Then Throw hatalar(0)
                      Catch ex As Exception
                          hata = ex
                      Finally
                          bitti.Set()
                      End Try
                  End Sub)
        bitti.Wait()
        If hata IsNot Nothing Then Throw New Exception(hata.ToString, hata)
    End Sub

    Function F() As nortemex.Form1
        Return nortemex.My.MyProject.Forms.Form1
    End Function

    ''' <summary>The next modal window gets this text in its text box or file name, then OK.</summary>
    Sub Cevapla(ByVal metin As String)
        Sor(Sub(pencere)
                Dim kutu = Denetimler(pencere).FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                If kutu IsNot Nothing Then kutu.Text = metin
                Tamam(pencere)
            End Sub)
    End Sub

    ''' <summary>The next modal window is accepted as it is (OK), or closed.</summary>
    Sub Kabul()
        Sor(AddressOf Tamam)
    End Sub

    Private Sub Tamam(ByVal pencere As Form)
        If pencere.AcceptButton IsNot Nothing Then pencere.AcceptButton.PerformClick() Else pencere.Close()
    End Sub

    ''' <summary>The next modal window is answered by this action.</summary>
    Sub Sor(ByVal cevap As Action(Of Form))
        cevaplar.Enqueue(cevap)
    End Sub

    Private Sub Yanitla(ByVal sender As Object, ByVal e As EventArgs)
        Dim pencere = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(p) p.Modal And p.Visible)
        ' A window is answered once it has been up for a few ticks, when it is ready for input.
        sayac = If(pencere IsNot Nothing And pencere Is sonPencere, sayac + 1, 0)
        sonPencere = pencere
        If pencere Is Nothing OrElse cevaplar.Count = 0 OrElse sayac < 3 Then Return
        sonPencere = Nothing
        Dim yazi = pencere.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Gorulen.Add(pencere.Text & "|" & If(yazi IsNot Nothing, yazi.GetValue(pencere), String.Join("|", Denetimler(pencere).Select(Function(c) c.Text))))
        Dim cevap = cevaplar.Dequeue()
        pencere.BeginInvoke(Sub() cevap(pencere))
    End Sub

    Private Function Denetimler(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Denetimler(x)))
    End Function

    ''' <summary>Lets the UI thread work until the condition holds, for at most the given seconds.</summary>
    Function Bekle(ByVal kosul As Func(Of Boolean), Optional ByVal saniye As Double = 10) As Boolean
        Dim son = DateTime.Now.AddSeconds(saniye)
        While Not kosul() And DateTime.Now < son
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return kosul()
    End Function

    ''' <summary>A click on a control, as a person's click raises it.</summary>
    Sub Tikla(ByVal c As Control)
        Olay(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Writes a list file as the program writes them: lines in code page 28599.</summary>
    Sub Liste(ByVal ad As String, ParamArray ByVal satirlar As String())
        File.WriteAllText(ad, String.Join(vbCrLf, satirlar), Text.Encoding.GetEncoding(28599))
    End Sub

    ''' <summary>Calls one of a control's protected On... methods, as a person's action raises it.</summary>
    Sub Olay(ByVal c As Control, ByVal ad As String, ByVal e As EventArgs)
        c.GetType.GetMethod(ad, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    Function Yazilar(ByVal liste As ListView) As IEnumerable(Of String)
        Return liste.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)
    End Function
End Module
