<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the main window in a fresh working folder holding Lang_eng.tbx and a bus file,
''' raises the controls' own events and reads what a user would see, or the bus file.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Bus lines joined by "|". The temperature address 15/7/10 holds 0C33, which fromDPT decodes
    ''' to 21.5 (exponent 1, mantissa 1075, 0.01 × 1075 × 2). Outlets 15/7/4 and 15/7/6 start off
    ''' and 15/7/5 starts on.
    ''' </summary>
    Private Const DefaultBus As String = "15/7/10=0C33|15/7/4=00|15/7/5=01|15/7/6=00"
    Private form As Global.MiniController.MiniController
    Private folder As String

    ''' <summary>
    ''' Closes any earlier window first, so one test may call Start several times. The fresh folder
    ''' becomes the working directory, which is where the window finds the language file and where
    ''' the connection looks for KNX_bus.txt. A Nothing bus leaves that file out, so opening the bus
    ''' fails. prepare runs before the window is built, so any file it writes is there when the
    ''' window loads.
    ''' </summary>
    Private Function Start(Optional ByVal bus As String = DefaultBus, Optional ByVal lang As String = "eng", Optional ByVal prepare As Action = Nothing) As Global.MiniController.MiniController
        Dispose()
        folder = Path.Combine(Path.GetTempPath(), "mc-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang_" & lang & ".tbx"), "Lang_" & lang & ".tbx")
        If bus IsNot Nothing Then File.WriteAllLines("KNX_bus.txt", bus.Split("|"c))
        If prepare IsNot Nothing Then prepare()
        Settings.Lang = lang
        form = New Global.MiniController.MiniController
        form.Show()
        Return form
    End Function

    ''' <summary>Mono keeps user.config under XDG_DATA_HOME: the tests save theirs apart.</summary>
    Private Shared ReadOnly SettingsFolder As String = Path.Combine(Path.GetTempPath(), "mc-settings-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Runs before any test reads a setting, so every saved user.config lands in the test's own
    ''' folder and not in the user's.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", SettingsFolder)
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from the saved values and
    ''' drops whatever unsaved values an earlier test assigned.
    ''' </summary>
    Public Sub New()
        Settings.Reload()
    End Sub

    ''' <summary>
    ''' Closes the window through its own close button, so its closing code runs, then deletes the
    ''' folder with its bus file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then Raise(form.B_close, "OnClick")
        If folder IsNot Nothing Then Directory.Delete(folder, True)
        folder = Nothing
    End Sub

    ''' <summary>
    ''' The same shared settings object the window reads, so values set here before Start reach the
    ''' window.
    ''' </summary>
    Private Shared ReadOnly Property Settings As Global.MiniController.My.MySettings
        Get
            Return Global.MiniController.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Calls a control's protected On… method by reflection, so the window's handlers run as if the
    ''' user had acted. e defaults to EventArgs.Empty.
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Tries a non-public instance property of that name first, then a field.
    ''' </summary>
    Private Shared Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim p = obj.GetType().GetProperty(name, flags)
        Return If(p IsNot Nothing, p.GetValue(obj), obj.GetType().GetField(name, flags).GetValue(obj))
    End Function

    Private Function Log() As String
        Return CType(Member(form, "T_log"), RichTextBox).Text
    End Function

    ''' <summary>
    ''' Matching "adress=" keeps 15/7/1 from matching the line for 15/7/10. Returns Nothing when the
    ''' address has no line, that is, when nothing was written to it.
    ''' </summary>
    Private Shared Function Bus(ByVal adress As String) As String
        For Each line In File.ReadAllLines("KNX_bus.txt")
            If line.StartsWith(adress & "=") Then Return line.Substring(adress.Length + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>Lets the window handle the bus's telegrams until done is true, for at most 10 s.</summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' The connection's timer checks the file every 200 ms. DoEvents lets the window process
        ' the resulting updates between checks. On timeout this returns quietly and the next
        ' assert reports the failure.
        Dim until As Date = Now.AddSeconds(10)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Compares the pixel at (1,1) of the resource with the control's current image. c is
    ''' late-bound, so any control with an Image property fits.
    ''' </summary>
    Private Shared Sub AssertShows(ByVal expected As Image, ByVal c As Object)
        Assert.Equal(CType(expected, Bitmap).GetPixel(1, 1), CType(c.Image, Bitmap).GetPixel(1, 1))
    End Sub

    <Fact>
    Public Sub StartShowsSettingsAndBus()
        Settings.Titel = "Kitchen"
        Settings.B3 = "False;15/7/3;Scene 3"
        Dim f = Start()
        Assert.Equal("Kitchen", f.T_titel.Text)
        Assert.Equal("MiniController for KNX", f.T_progName.Text)
        Assert.Equal("Scene 1", f.B_1.Text)
        ' The first field of B3, False, hides the button.
        Assert.False(f.B_3.Visible)
        Assert.True(f.T_temp.Visible)
        ' The temperature is 0C33 on the default bus, decoded to 21.5.
        Assert.Equal("21,5 " & ChrW(176) & "C", f.T_temp.Text)
        ' 15/7/5=01 on the bus, so B_5 shows its on image. B_4 reads 00.
        AssertShows(Global.MiniController.My.Resources.KnappOn_std, f.B_5)
        AssertShows(Global.MiniController.My.Resources.KnappOff_std, f.B_4)
        Assert.Equal("Connected to KNX (demo)", f.T_status.Text)
        Assert.Contains("Bus status loaded!", Log())
    End Sub

    <Fact>
    Public Sub StartErrorPathsKeepTheWindowOpen()
        Settings.Temp = "False;15/7/10"
        ' 15/7/4 is missing, so reading it throws a timeout, which ends up in the log and not in a
        ' closed window.
        Dim f = Start("15/7/10=0C33|15/7/5=01|15/7/6=00")
        Assert.False(f.T_temp.Visible)
        Assert.Contains("X: Error, no answer (B_4-15/7/4)!", Log())

        ' No bus file, so opening fails. The click then writes nothing, because the connection has
        ' no bus, and no file appears.
        f = Start(Nothing)
        Assert.Equal("X: Error, no KNX gateway!", f.T_status.Text)
        Raise(f.B_4, "OnClick")
        Assert.True(f.Visible)
        Assert.False(File.Exists("KNX_bus.txt"))
    End Sub

    <Fact>
    Public Sub TemperatureIsCutToOneDecimalAtStartAndAfterSettings()
        ' 8600 has its sign bit set. The mantissa 0x600 becomes 1536 − 2048 = −512, the exponent
        ' is 0, and the value is −5.12, shown cut to −5,1.
        Dim f = Start("15/7/10=8600|15/7/11=0C31|15/7/4=00|15/7/5=01|15/7/6=00")
        Assert.Equal("-5,1 " & ChrW(176) & "C", f.T_temp.Text)

        ' A telegram shows at once, with no message box in its way.
        File.WriteAllText("KNX_bus.txt", File.ReadAllText("KNX_bus.txt").Replace("15/7/10=8600", "15/7/10=0C33"))
        WaitFor(Function() f.T_temp.Text.StartsWith("21"))
        Assert.Equal("21,5 " & ChrW(176) & "C", f.T_temp.Text)

        ' 15/7/11 holds 0C31: mantissa 1073, times 2, times 0.01 gives 21.46. The expected 21,4
        ' shows the value is cut, not rounded.
        Raise(f.B_setting, "OnClick")
        Dim s = CType(Member(f, "mcS"), Global.MiniController.MCSetting)
        s.A_temp.Text = "15/7/11"
        Raise(s.B_spara, "OnClick")
        Assert.Equal("21,4 " & ChrW(176) & "C", f.T_temp.Text)
    End Sub

    <Fact>
    Public Sub SceneWritesItsNumberLessOne()
        ' Scene numbers for B_1 to B_3. The third one is empty.
        Settings.SceneNo = "1;5;"
        Dim f = Start()
        Raise(f.B_2, "OnClick")
        ' Scene 5 is written as 5 − 1 = 4, hex "04", to B_2's address 15/7/2.
        Assert.Equal("04", Bus("15/7/2"))
        ' After a click the button shows its hover image, as the pointer is still over it.
        AssertShows(Global.MiniController.My.Resources.Knapp80_over, f.B_2)

        ' An empty scene number sends nothing.
        Raise(f.B_3, "OnClick")
        Assert.Null(Bus("15/7/3"))
    End Sub

    <Fact>
    Public Sub OutletClickTogglesAndImagesFollowTheState()
        Dim f = Start()
        ' 15/7/4 starts at 00, so the first click writes 01.
        Raise(f.B_4, "OnClick")
        Assert.Equal("01", Bus("15/7/4"))
        AssertShows(Global.MiniController.My.Resources.KnappOn_over, f.B_4)
        Raise(f.B_4, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        AssertShows(Global.MiniController.My.Resources.KnappOn_down, f.B_4)
        Raise(f.B_4, "OnMouseLeave")
        AssertShows(Global.MiniController.My.Resources.KnappOn_std, f.B_4)

        ' The second click writes the opposite value again.
        Raise(f.B_4, "OnClick")
        Assert.Equal("00", Bus("15/7/4"))
        AssertShows(Global.MiniController.My.Resources.KnappOff_over, f.B_4)
        Raise(f.B_4, "OnMouseLeave")
        AssertShows(Global.MiniController.My.Resources.KnappOff_std, f.B_4)
    End Sub

    <Fact>
    Public Sub TelegramFromAnotherDeviceSetsTheOutlet()
        Dim f = Start()
        ' Edits the file as another program would. The timer sees the change and raises the
        ' telegram event.
        File.WriteAllText("KNX_bus.txt", File.ReadAllText("KNX_bus.txt").Replace("15/7/5=01", "15/7/5=00"))
        Dim off As Color = CType(Global.MiniController.My.Resources.KnappOff_std, Bitmap).GetPixel(1, 1)
        WaitFor(Function() CType(f.B_5.Image, Bitmap).GetPixel(1, 1) = off)
        AssertShows(Global.MiniController.My.Resources.KnappOff_std, f.B_5)
        ' The click toggles from the state the telegram set (off), so it writes 01.
        Raise(f.B_5, "OnClick")
        Assert.Equal("01", Bus("15/7/5"))
    End Sub

    <Fact>
    Public Sub AllOffWritesZeroAndReadsTheOutletsBack()
        Dim f = Start()
        Raise(f.B_5, "OnClick")
        AssertShows(Global.MiniController.My.Resources.KnappOff_over, f.B_5)
        ' All off writes 00 to 15/7/0, then reads the outlets back. B_5 is 00 on the bus and shows
        ' its plain off image.
        Raise(f.B_7, "OnClick")
        Assert.Equal("00", Bus("15/7/0"))
        AssertShows(Global.MiniController.My.Resources.KnappOff_std, f.B_5)
    End Sub

    <Fact>
    Public Sub StatusLineTogglesTheLog()
        Dim f = Start()
        Dim logBox = CType(Member(f, "T_log"), RichTextBox)
        ' Each click on the status line flips the log's visibility.
        Raise(f.T_status, "OnClick")
        Assert.True(logBox.Visible)
        Raise(f.T_status, "OnClick")
        Assert.False(logBox.Visible)
    End Sub

    <Fact>
    Public Sub WindowMovesMinimizesAndCloses()
        Dim f = Start()
        Dim before As Point = f.Location
        ' Dragging from (50,10) to (60,12) moves the window by (10,2). The move after the button
        ' is released, with no button held, must not move it further.
        Raise(f.TopPane, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 10, 0))
        Raise(f.TopPane, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 12, 0))
        Raise(f.TopPane, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 12, 0))
        Raise(f.TopPane, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 40, 0))
        Assert.Equal(New Point(before.X + 10, before.Y + 2), f.Location)

        ' Under Xvfb no window manager iconifies the window, so only the click's own image shows.
        Raise(f.B_mini, "OnClick")
        AssertShows(Global.MiniController.My.Resources.Minimize_over, f.B_mini)

        Raise(f.B_close, "OnClick")
        Assert.Equal("Closing...", f.T_status.Text)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SettingsSaveStoresAndCancelDoesNot()
        Dim f = Start()
        Raise(f.B_setting, "OnClick")
        ' The settings dialog disables the main window while it is open.
        Assert.False(f.Enabled)
        Dim s = CType(Member(f, "mcS"), Global.MiniController.MCSetting)
        Assert.Equal("Scene 1", s.N_1.Text)
        Assert.Equal("Scene value (1-64)", s.L_8.Text)
        Assert.Equal("Save scene", s.B_sparaS1.Text)
        s.N_1.Text = "Dinner"
        ' Cancel discards the edited name: B1 keeps its default.
        Raise(s.B_avbryt, "OnClick")
        Assert.Equal("True;15/7/1;Scene 1", Settings.B1)
        Assert.True(f.Enabled)

        Raise(f.B_setting, "OnClick")
        s = CType(Member(f, "mcS"), Global.MiniController.MCSetting)
        s.N_titel.Text = "Hall"
        s.N_1.Text = "Dinner"
        ' Unchecking outlet 6 saves B6 with False in front, which hides B_6.
        s.C_6.Checked = False
        ' V_2 becomes the second entry of SceneNo.
        s.V_2.Text = "7"
        ' Under Mono, Up and Enter (a key press in the box's inner text box) leave the language box
        ' showing "swe" with no item selected.
        Raise(s.C_lang, "OnKeyDown", New KeyEventArgs(Keys.Up))
        Raise(Member(s.C_lang, "textbox_ctrl"), "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Raise(s.B_spara, "OnClick")
        Assert.Equal("swe", Settings.Lang)
        Assert.Equal("True;15/7/1;Dinner", Settings.B1)
        Assert.Equal("False;15/7/6;Outlet 3", Settings.B6)
        Assert.Equal("1;7;3", Settings.SceneNo)
        Assert.Equal("Hall", f.T_titel.Text)
        Assert.Equal("Dinner", f.B_1.Text)
        Assert.False(f.B_6.Visible)
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub SavedSettingsKeepTheValuesLeftAtTheirDefaults()
        ' Saved to the test's settings folder and read back. LangSupport was never assigned, so it
        ' checks that a value still at its default survives Save and Reload.
        Settings.Titel = "Hall"
        Settings.Save()
        Settings.Reload()
        Try
            Assert.Equal("Hall", Settings.Titel)
            Assert.Equal("swe;eng", Settings.LangSupport)
        Finally
            ' Deleted so that later tests, which reload settings, do not see "Hall".
            Directory.Delete(SettingsFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub LearnSceneWritesValuePlus127()
        Dim f = Start()
        Raise(f.B_setting, "OnClick")
        Dim s = CType(Member(f, "mcS"), Global.MiniController.MCSetting)
        ' Learning writes the scene value plus 127: 5 + 127 = 132, hex "84", to A_1's address.
        s.V_1.Text = "5"
        Raise(s.B_sparaS1, "OnClick")
        Assert.Equal("84", Bus(s.A_1.Text))

        ' An empty value writes nothing to A_2's address.
        s.V_2.Text = ""
        Raise(s.B_sparaS2, "OnClick")
        Assert.Null(Bus(s.A_2.Text))
    End Sub

    <Fact>
    Public Sub AboutDisablesTheMainWindowUntilClosed()
        Dim f = Start()
        ' The about window opens while the main window stays disabled. Closing it enables the main
        ' window again.
        Raise(f.B_om, "OnClick")
        Dim about = CType(Member(f, "mcO"), Global.MiniController.MCOm)
        Assert.True(about.Visible)
        Assert.False(f.Enabled)
        about.Close()
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub SwedishFileSpellsOutTheLetters()
        ' Loads Lang_swe.tbx. The expected strings contain the letters with codes 246, 228 and
        ' 229.
        Dim f = Start(lang:="swe")
        Assert.Equal("MiniController f" & ChrW(246) & "r KNX", f.T_progName.Text)
        Assert.Contains("L" & ChrW(228) & "ser inst" & ChrW(228) & "llningar...", Log())
        Raise(f.B_setting, "OnClick")
        Assert.Equal("Spr" & ChrW(229) & "k", CType(Member(f, "mcS"), Global.MiniController.MCSetting).L_0.Text)
    End Sub

    <Fact>
    Public Sub BackgroundPictureFromTheWorkingFolderOrNone()
        Dim f = Start()
        ' No Bakgrund.jpg in the working folder, so there is no picture.
        Assert.Null(f.Bakgrund.Image)

        ' The picture is written before the window is built, so loading picks it up at its own
        ' size.
        f = Start(prepare:=Sub()
                               Using picture As New Bitmap(64, 48)
                                   picture.Save(Path.Combine(folder, "Bakgrund.jpg"), Imaging.ImageFormat.Jpeg)
                               End Using
                           End Sub)
        Assert.Equal(New Size(64, 48), f.Bakgrund.Image.Size)
    End Sub

    <Fact>
    Public Sub PopulateComboPutsTheCurrentLanguageFirst()
        Settings.Lang = "swe"
        ' The language list is set directly, not read from files. Any ListBox is enough to receive
        ' the items.
        Global.MiniController.Lang_Support.LangArray = {"eng", "swe", "deu"}
        Dim box As New ListBox
        Global.MiniController.Lang_Support.PopulateCombo(box, "")
        Assert.Equal(New Object() {"swe", "eng", "deu"}, box.Items.Cast(Of Object)().ToArray())
        Assert.Equal("swe", box.SelectedItem)

        ' A name of another length than three is selected too.
        Settings.Lang = "en"
        Global.MiniController.Lang_Support.PopulateCombo(box, "")
        Assert.Equal("en", box.SelectedItem)
    End Sub
End Class
