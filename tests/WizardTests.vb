''' <summary>
''' The panels, the file lists, the reference list and the last folder.
''' </summary>
Public Class WizardTests
    <Fact>
    Public Sub NextAndBackWalkTheSixPanelsWithTheirTips()
        FreshSettings()
        ' Tips(i) is the start of panel i's tip. Panel 5 has an empty tip, so the array stops at
        ' panel 4.
        Dim Tips As String() = {"Welcome to ChangeSite Express.", "Choose the HTML documents", "ChangeSite Express allows you", "The text selection you make", "Backup the files"}
        Using Main As frmMain = StartProgram()
            ChooseAll(Main, NewSite("index.htm", "<p>Hello</p>"))
            ' Each Next click shows only the new panel's sheet and updates CurWizardPanel to
            ' match.
            For Panel As Short = 1 To 4
                Main.cmdNext.PerformClick()
                Assert.Equal(Panel, Main.CurWizardPanel)
                Assert.True(Main.picSheet.Item(Panel).Visible)
                Assert.False(Main.picSheet.Item(Panel - 1).Visible)
                Assert.StartsWith(Tips(Panel), Main.lblTip.Text)
            Next
            ' Back retraces the same panels and tips, and on panel 0 it is disabled.
            For Panel As Short = 3 To 0 Step -1
                Main.cmdBack.PerformClick()
                Assert.Equal(Panel, Main.CurWizardPanel)
                Assert.True(Main.picSheet.Item(Panel).Visible)
                Assert.StartsWith(Tips(Panel), Main.lblTip.Text)
            Next
            Assert.False(Main.cmdBack.Enabled)
            ' Six clicks is one more than panel 5 needs. On panel 5, Next and Back are both
            ' disabled and only Finish is shown.
            ClickNext(Main, 6)
            Assert.Equal(5, Main.CurWizardPanel)
            Assert.Equal("", Main.lblTip.Text)
            Assert.False(Main.cmdNext.Enabled)
            Assert.False(Main.cmdBack.Enabled)
            Assert.True(Main.cmdFinish.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheFileListFollowsTheFolderAndThePattern()
        FreshSettings()
        ' NewSite takes pairs of file name and contents and returns the folder it writes them to.
        Dim Site As String = NewSite("index.htm", "", "a.htm", "", "b.html", "", "notes.txt", "")
        Directory.CreateDirectory(Path.Combine(Site, "sub"))
        File.WriteAllText(Path.Combine(Site, "sub", "c.HTM"), "")
        Using Main As frmMain = StartProgram()
            Main.cmdNext.PerformClick()
            Main.dirDirectory.Path = Site
            ' Only .htm and .html files of the folder itself are listed, sorted by name. notes.txt
            ' and the subfolder's file are left out.
            Assert.Equal({"a.htm", "b.html", "index.htm"}, Main.filSiteFiles.Items.Cast(Of String))
            Main.dirDirectory.Path = Path.Combine(Site, "sub")
            ' The pattern ignores case, since c.HTM matches.
            Assert.Equal({"c.HTM"}, Main.filSiteFiles.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub AnUnreachableFolderGivesItsMessageAndFallsBack()
        FreshSettings()
        Using Main As frmMain = StartProgram()
            Main.cmdNext.PerformClick()
            ' A random name under the temp folder does not exist. Setting it raises "Device not
            ' Ready", answered Cancel, and both the folder and file lists fall back to the drive.
            Dim Titles As List(Of String) = Answering("Cancel", Sub() Main.dirDirectory.Path = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
            Assert.Equal({"Device not Ready"}, Titles)
            Assert.Equal(Main.drvDrive.Drive, Main.dirDirectory.Path)
            Assert.Equal(Main.drvDrive.Drive, Main.filSiteFiles.Path)
        End Using
    End Sub

    <Fact>
    Public Sub TheReferenceListHoldsTheChosenFilesWithIndexChosen()
        FreshSettings()
        Dim Site As String = NewSite("a.htm", "", "index.htm", "", "b.html", "")
        Using Main As frmMain = StartProgram()
            ChooseAll(Main, Site)
            ClickNext(Main, 2)
            Assert.Equal(2, Main.CurWizardPanel)
            ' lstReference holds the full paths of the chosen files in sorted order. index.htm is
            ' selected although it is not first.
            Assert.Equal({Site & "\a.htm", Site & "\b.html", Site & "\index.htm"}, Main.lstReference.Items.Cast(Of String))
            Assert.Equal(Site & "\index.htm", Main.lstReference.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoFileOrNoReferenceChosenGoesBackWithItsMessage()
        FreshSettings()
        Dim Site As String = NewSite("a.htm", "", "b.htm", "")
        Using Main As frmMain = StartProgram()
            Main.dirDirectory.Path = Site
            ' Without ChooseAll no file is chosen, so the second Next shows the message and the
            ' wizard stays on panel 1.
            Assert.Equal({"File Selection Required"}, Answering("OK", Sub() ClickNext(Main, 2)))
            Assert.Equal(1, Main.CurWizardPanel)
            ChooseAll(Main, Site)
            Main.cmdNext.PerformClick()
            ' With no index.htm, the first reference is selected.
            Assert.Equal(Site & "\a.htm", Main.lstReference.Text)
            Main.lstReference.ClearSelected()
            ' With the reference selection cleared, Next refuses and stays on panel 2.
            Assert.Equal({"File Selection Required"}, Answering("OK", Sub() Main.cmdNext.PerformClick()))
            Assert.Equal(2, Main.CurWizardPanel)
        End Using
    End Sub

    <Fact>
    Public Sub TheNextStartOpensTheLastFolderUsedWhileThatIsOn()
        FreshSettings()
        Dim Site As String = NewSite("index.htm", "")
        Using Main As frmMain = StartProgram()
            ChooseAll(Main, Site)
            ' Moving past the file panel is enough for the folder to be opened at the next start.
            ClickNext(Main, 2)
        End Using
        Using Main As frmMain = StartProgram()
            Assert.Equal(Site, Main.dirDirectory.Path)
            Assert.Equal({"index.htm"}, Main.filSiteFiles.Items.Cast(Of String))
        End Using
        ' A ShowLastDir value of 0 turns the last-folder start off.
        SaveSetting("ChangeSite2", "Settings", "ShowLastDir", "0")
        Using Main As frmMain = StartProgram()
            Assert.NotEqual(Site, Main.dirDirectory.Path)
        End Using
    End Sub
End Class
