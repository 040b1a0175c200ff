''' <summary>
''' The edit written into every listed file where the selection occurs exactly once.
''' </summary>
Public Class ApplyTests
    ''' <summary>
    ''' The paragraph each test edits; its bold span is the selection that Apply replaces.
    ''' </summary>
    Private Const Before As String = "<p>Hello <b>World</b></p>"

    ''' <summary>
    ''' Chooses every file of Site with index.htm as the reference, selects "&lt;b&gt;World&lt;/b&gt;",
    ''' edits it and applies the edit; returns the titles of any message boxes shown.
    ''' </summary>
    Private Function Apply(ByVal Main As frmMain, ByVal Site As String) As List(Of String)
        ChooseAll(Main, Site)
        ' The third click loads the reference file into txtOriginal, as
        ' AReferenceFileThatIsGoneGivesItsMessage shows by deleting the file just before that
        ' click.
        ClickNext(Main, 3)
        ' Setting SelStart leaves an insertion point and SelLength then widens it to the 12
        ' characters of "<b>World</b>"; each setter raises SelChange, as a user's selection would.
        Main.txtOriginal.SelStart = Main.txtOriginal.Text.IndexOf("<b>")
        Main.txtOriginal.SelLength = "<b>World</b>".Length
        Main.txtNew.Text = "<i>Earth</i>"
        ' Two more clicks apply the edit; any message box shown meanwhile is answered OK and its
        ' title returned, so an empty list means none appeared.
        Return Answering("OK", Sub() ClickNext(Main, 2))
    End Function

    ''' <summary>
    ''' Rows are keyed by full path, the Key that ListItems.Add gives; the joined columns are file,
    ''' outcome and, for an unchanged file only, the reason.
    ''' </summary>
    Private Function Row(ByVal Main As frmMain, ByVal Site As String, ByVal Name As String) As String
        Dim Item As ListViewItem = Main.lstReport.Items(Site & "\" & Name)
        Return String.Join("|", Item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Column) Column.Text))
    End Function

    <Fact>
    Public Sub TheEditIsWrittenWhereTheSelectionOccursExactlyOnce()
        FreshSettings()
        ' index.htm ends in three line breaks but is expected back with one, since RemExcess is on
        ' after FreshSettings; c.htm holds the selection twice, b.html not at all and empty.htm
        ' nothing.
        Dim Site As String = NewSite("index.htm", "<html>" & vbCrLf & Before & vbCrLf & vbCrLf & vbCrLf,
                                     "a.htm", Before & vbCrLf,
                                     "b.html", "<p>Other</p>",
                                     "c.htm", Before & Before,
                                     "empty.htm", "")
        Using Main As frmMain = StartProgram()
            Assert.Empty(Apply(Main, Site))
            Assert.Equal("<html>" & vbCrLf & "<p>Hello <i>Earth</i></p>" & vbCrLf, File.ReadAllText(Path.Combine(Site, "index.htm")))
            Assert.Equal("<p>Hello <i>Earth</i></p>" & vbCrLf, File.ReadAllText(Path.Combine(Site, "a.htm")))
            Assert.Equal("<p>Other</p>", File.ReadAllText(Path.Combine(Site, "b.html")))
            Assert.Equal(Before & Before, File.ReadAllText(Path.Combine(Site, "c.htm")))
            Assert.Equal("", File.ReadAllText(Path.Combine(Site, "empty.htm")))
            ' Every chosen file gets a row, changed or not; empty.htm is expected as not found,
            ' although ReadAll raises error 62 for an empty file.
            Assert.Equal(5, Main.lstReport.Items.Count)
            Assert.Equal(Site & "\a.htm|Yes", Row(Main, Site, "a.htm"))
            Assert.Equal(Site & "\b.html|No|Data to replace not found", Row(Main, Site, "b.html"))
            Assert.Equal(Site & "\c.htm|No|Duplicate data to replace exists", Row(Main, Site, "c.htm"))
            Assert.Equal(Site & "\empty.htm|No|Data to replace not found", Row(Main, Site, "empty.htm"))
            Assert.Equal(Site & "\index.htm|Yes", Row(Main, Site, "index.htm"))
            ' The progress bar's maximum is the number of chosen files, and it ends full.
            Assert.Equal(5, Main.prgCompleted.Value)
            Assert.Equal(5, Main.prgCompleted.Maximum)
            Assert.Equal("File modification complete.", Main.lblCompleting.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExcessEndParagraphsStayWhileThatOptionIsOff()
        FreshSettings()
        ' Saved before the program starts, so the option is off from the outset.
        SaveSetting("ChangeSite2", "Settings", "RemExcess", "0")
        Dim Site As String = NewSite("index.htm", Before & vbCrLf & vbCrLf)
        Using Main As frmMain = StartProgram()
            Apply(Main, Site)
            ' The two trailing breaks stay, and the expected third is the vbCrLf that
            ' TextStream.WriteLine appends.
            Assert.Equal("<p>Hello <i>Earth</i></p>" & vbCrLf & vbCrLf & vbCrLf, File.ReadAllText(Path.Combine(Site, "index.htm")))
        End Using
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeSavedGivesItsMessageAndIsStillReported()
        FreshSettings()
        Dim Site As String = NewSite("index.htm", Before)
        Using Main As frmMain = StartProgram()
            ' Another program holds the file open for reading only.
            Using Held As New FileStream(Path.Combine(Site, "index.htm"), FileMode.Open, FileAccess.Read, FileShare.Read)
                ' The read-only share lets the file be read but not rewritten, so saving it fails
                ' with this message.
                Assert.Equal({"Internal Disk Error!"}, Apply(Main, Site))
            End Using
            ' The failed file still gets its row and the run still finishes.
            Assert.Equal(1, Main.lstReport.Items.Count)
            Assert.Equal("File modification complete.", Main.lblCompleting.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AReferenceFileThatIsGoneGivesItsMessage()
        FreshSettings()
        Dim Site As String = NewSite("index.htm", Before)
        Using Main As frmMain = StartProgram()
            ChooseAll(Main, Site)
            ClickNext(Main, 2)
            ' GetFile raises error 53 for the missing file; the test expects its message and an
            ' empty txtOriginal.
            File.Delete(Path.Combine(Site, "index.htm"))
            Assert.Equal({"File Not Found"}, Answering("OK", Sub() Main.cmdNext.PerformClick()))
            Assert.Equal("", Main.txtOriginal.Text)
        End Using
    End Sub
End Class
