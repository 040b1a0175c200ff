''' <summary>
''' Options, help and support.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' Opens Options from the wizard, lets Change act on it, then clicks Button.
    ''' </summary>
    Private Sub OpenOptions(ByVal Main As frmMain, ByVal Change As Action(Of frmOptions), ByVal Button As Func(Of frmOptions, Button))
        ' The handler runs on WhenShown's timer, so it reaches the dialog only while cmdOptions'
        ' click is still showing it.
        WhenShown(Function(Open) TypeOf Open Is frmOptions,
                  Sub(Open)
                      Change(CType(Open, frmOptions))
                      Button(CType(Open, frmOptions)).PerformClick()
                  End Sub,
                  Sub() Main.cmdOptions.PerformClick())
    End Sub

    Private Sub TurnAllOff(ByVal Options As frmOptions)
        Options.chkShowLastDir.CheckState = CheckState.Unchecked
        Options.chkRemExcess.CheckState = CheckState.Unchecked
        Options.chkUseColourCode.CheckState = CheckState.Unchecked
        ' A pattern that leaves out index.htm, so a saved change shows in the file list.
        Options.txtFilteringPattern.Text = "*.txt"
    End Sub

    Private Function Saved() As String
        ' The four kept options in a fixed order, "" for any not yet saved.
        Return String.Join("|", {"ShowLastDir", "RemExcess", "ColourCodeSyntax", "FilterPattern"}.Select(Function(Name) GetSetting("ChangeSite2", "Settings", Name, "")))
    End Function

    <Fact>
    Public Sub OptionsAreSavedAndTakeEffectAndCancelKeepsTheOldValues()
        FreshSettings()
        Using Main As frmMain = StartProgram()
            ' One file for each pattern: the default "*.htm; *.html" lists index.htm, "*.txt"
            ' lists notes.txt.
            Main.dirDirectory.Path = NewSite("index.htm", "", "notes.txt", "")
            Dim Before As String = Saved()
            OpenOptions(Main, AddressOf TurnAllOff, Function(Options) Options.cmdCancel)
            Assert.Equal(Before, Saved())
            Assert.True(Main.ClrSyntaxHTML)
            Assert.Equal({"index.htm"}, Main.filSiteFiles.Items.Cast(Of String))
            Dim Shown As String = ""
            ' CheckState joins as its number, so "1*.htm; *.html" means colour coding checked and
            ' the default pattern shown.
            OpenOptions(Main, Sub(Options) Shown = Options.chkUseColourCode.CheckState & Options.txtFilteringPattern.Text, Function(Options) Options.cmdCancel)
            Assert.Equal("1*.htm; *.html", Shown)
            ' OK saves all four as shown and applies them at once to the open main form.
            OpenOptions(Main, AddressOf TurnAllOff, Function(Options) Options.cmdOK)
            Assert.Equal("0|0|0|*.txt", Saved())
            Assert.False(Main.ClrSyntaxHTML)
            Assert.Equal({"notes.txt"}, Main.filSiteFiles.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub HelpCallsTheHtmlHelpViewer()
        FreshSettings()
        Using Main As frmMain = StartProgram()
            ' Starting the program stores FirstHelp as "true" before any help is asked for.
            Assert.Equal("true", GetSetting("ChangeSite2", "Settings", "FirstHelp", ""))
            ' The thrown DllNotFoundException naming hhctrl.ocx shows that the help call was made.
            Assert.Contains("hhctrl.ocx", Assert.Throws(Of DllNotFoundException)(Sub() Main.cmdHelp.PerformClick()).Message)
        End Using
    End Sub

    <Fact>
    Public Sub SupportOffersThePurchasePageDuringTheTrial()
        FreshSettings()
        Using Main As frmMain = StartProgram()
            ' The handler is private, so it is found and invoked by reflection, with the picture
            ' box as sender.
            Dim Click As Reflection.MethodInfo = GetType(frmMain).GetMethod("picSupportBase_Existing_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' During the trial exactly one box, titled SupportBase.NET, appears; No declines it.
            Assert.Equal({"SupportBase.NET"}, Answering("No", Sub() Click.Invoke(Main, {Main.picSupportBase_Existing, EventArgs.Empty})))
        End Using
    End Sub
End Class
