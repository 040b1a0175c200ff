''' <summary>
''' The reference file coloured, and the selection copied for editing.
''' </summary>
Public Class ReferenceTests
    ''' <summary>
    ''' Page holds a tag, a comment, an attribute with a quoted value, bold text and a server-script
    ''' block, so each colour class has text to probe. Its vbCrLf line ends must come back from
    ''' txtOriginal unchanged for the first test's equality check to pass.
    ''' </summary>
    Private Const Page As String = "<html>" & vbCrLf & "<!-- nav -->" & vbCrLf & "<body bgcolor=""white"">" & vbCrLf & "<p>Hello <b>World</b></p>" & vbCrLf & "<% Response.Write(""hi"") %>" & vbCrLf & "</body>" & vbCrLf

    ''' <summary>
    ''' Starts the program and shows Page at panel 3.
    ''' </summary>
    Private Function ShowReference() As frmMain
        Dim Main As frmMain = StartProgram()
        ' The site's files are chosen before moving on, because the wizard refuses to leave panel
        ' 1 while no file is chosen.
        ChooseAll(Main, NewSite("index.htm", Page))
        ClickNext(Main, 3)
        Return Main
    End Function

    ''' <summary>
    ''' Selects only the first character of the first occurrence of Text and returns that
    ''' character's colour as ARGB.
    ''' </summary>
    Private Function ColourAt(ByVal Main As frmMain, ByVal Text As String) As Integer
        Main.txtOriginal.Select(Main.txtOriginal.Text.IndexOf(Text), 1)
        Return Main.txtOriginal.SelectionColor.ToArgb()
    End Function

    ''' <summary>
    ''' Colour settings are OLE integers, and FromOle turns one into a Color whose ARGB value can be
    ''' compared with SelectionColor.
    ''' </summary>
    Private Function Ole(ByVal Colour As Integer) As Integer
        Return ColorTranslator.FromOle(Colour).ToArgb()
    End Function

    <Fact>
    Public Sub TheReferenceIsShownInTheColoursKeptInTheSettings()
        FreshSettings()
        Using Main As frmMain = ShowReference()
            Assert.Equal(Page, Main.txtOriginal.Text)
            Assert.Equal(Ole(8388608), ColourAt(Main, "<html>"))
            Assert.Equal(Ole(8388608), ColourAt(Main, "</b>"))
            ' The selection is still the "<" of "</b>", so this checks that tag text is bold as
            ' well as coloured.
            Assert.True(Main.txtOriginal.SelectionFont.Bold)
            Assert.Equal(Ole(8421376), ColourAt(Main, "bgcolor"))
            Assert.Equal(Ole(8421504), ColourAt(Main, "white"))
            Assert.Equal(Ole(32768), ColourAt(Main, "nav"))
            Assert.Equal(Ole(128), ColourAt(Main, "Response"))
            ' Plain text between tags keeps the window's own text colour.
            Assert.Equal(SystemColors.WindowText.ToArgb(), ColourAt(Main, "Hello"))
        End Using
        ' The colour is written between two starts, and the second start must read it and apply it
        ' to tags.
        SaveSetting("ChangeSite2", "Settings", "ColourCodeTag", "255")
        Using Main As frmMain = ShowReference()
            Assert.Equal(Ole(255), ColourAt(Main, "<html>"))
        End Using
    End Sub

    <Fact>
    Public Sub ColourCodingOffLeavesTheHtmlPlain()
        FreshSettings()
        ' The program runs once before ColourCodeSyntax is written, so the off value is in place
        ' for the next start.
        StartProgram().Dispose()
        SaveSetting("ChangeSite2", "Settings", "ColourCodeSyntax", "0")
        Using Main As frmMain = ShowReference()
            Assert.Equal(SystemColors.WindowText.ToArgb(), ColourAt(Main, "<html>"))
            Assert.Equal(SystemColors.WindowText.ToArgb(), ColourAt(Main, "nav"))
            ' The script block keeps its colour with coding off, so the switch covers tags and
            ' comments but not server script.
            Assert.Equal(Ole(128), ColourAt(Main, "Response"))
        End Using
    End Sub

    <Fact>
    Public Sub TheSelectionIsCopiedAndANewOneAsksOnceTheEditIsLonger()
        FreshSettings()
        Using Main As frmMain = ShowReference()
            ' Setting SelStart and then SelLength copies the selected text into txtNew.
            Main.txtOriginal.SelStart = Page.IndexOf("<b>")
            Main.txtOriginal.SelLength = "<b>World</b>".Length
            Assert.Equal("<b>World</b>", Main.txtNew.Text)
            Main.txtNew.Text = "<i>Earth</i>"
            ' Once txtNew differs from the copy, each selection change asks for confirmation.
            ' SelStart and SelLength are two changes, so there are two prompts, and answering No
            ' to both keeps the edit.
            Assert.Equal({"Confirm Change", "Confirm Change"}, Answering("No", Sub()
                                                                                   Main.txtOriginal.SelStart = Page.IndexOf("Hello")
                                                                                   Main.txtOriginal.SelLength = 5
                                                                               End Sub))
            Assert.Equal("<i>Earth</i>", Main.txtNew.Text)
            ' Back and Next colour the reference again; that asks nothing and keeps the edit.
            Assert.Empty(Answering("No", Sub()
                                             Main.cmdBack.PerformClick()
                                             Main.cmdNext.PerformClick()
                                         End Sub))
            Assert.Equal("<i>Earth</i>", Main.txtNew.Text)
            ' Yes on the first change replaces the edit with the new selection, so the second
            ' assignment finds nothing unsaved and asks nothing.
            Assert.Equal({"Confirm Change"}, Answering("Yes", Sub()
                                                                  Main.txtOriginal.SelStart = Page.IndexOf("World")
                                                                  Main.txtOriginal.SelLength = 5
                                                              End Sub))
            Assert.Equal("World", Main.txtNew.Text)
            Main.txtNew.Text = "Earth"
            ' Moving to an empty selection asks nothing even with Earth typed, and txtNew then
            ' holds the empty selection.
            Assert.Empty(Answering("No", Sub() Main.txtOriginal.SelStart = 0))
            Assert.Equal("", Main.txtNew.Text)
        End Using
    End Sub
End Class
