Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6


''' <summary>
''' Wizard form whose panels live in picSheet, indexed 0 to 5, with CurWizardPanel naming the
''' visible one. cmdNext_Click does the real work as each panel is reached: panel 2 builds the
''' reference list, panel 3 loads the reference file into txtOriginal and colours it, and panel 5
''' runs ChangeFile on every listed file. The text selected in txtOriginal is copied into txtNew for
''' editing. ChangeFile later searches each file for that selection and replaces it with txtNew.
''' </summary>
Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts at 0 because only _picSheet_0 is visible at design time. cmdBack_Click and
	''' cmdNext_Click keep it between 0 and picSheet.Count - 1.
	''' </summary>
	Public CurWizardPanel As Short 'What Change Wizard Panel is being shown
    ''' <summary>
    ''' Loaded from the ColourCodeUpdateTime setting in frmMain_Load.
    ''' </summary>
    Public ClrSyntaxUpdateTime As Short
    ''' <summary>
    ''' False only when the ColourCodeSyntax setting is "0". When False, ColourSyntax skips the tag,
    ''' attribute, value and comment pass, but still runs the "&lt;%" to "%&gt;" pass.
    ''' </summary>
    Public ClrSyntaxHTML As Boolean
    ''' <summary>
    ''' These colour fields hold OLE colour integers read from the registry in frmMain_Load.
    ''' ColourSyntax reads them through DefInstance, so the values that count are the ones on the
    ''' default instance.
    ''' </summary>
    Public ClrSyntaxTag As Integer
    Public ClrSyntaxAttribute As Integer
    Public ClrSyntaxValue As Integer
    Public ClrSyntaxAsp As Integer
    Public ClrSyntaxComment As Integer

	''' <summary>
	''' Passing a window handle stops that window from repainting while ColourSyntax moves the
	''' selection hundreds of times. Passing 0 releases the lock again, because only one window can
	''' be locked at a time.
	''' </summary>
	Private Declare Function apiLockWindowUpdate Lib "user32" Alias "LockWindowUpdate" (ByVal hWndLock As Integer) As Integer
    ''' <summary>
    ''' The constructor sees that the entry point's declaring type is frmMain, so this first
    ''' instance also becomes DefInstance.
    ''' </summary>
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

    Private Shared m_vb6FormDefInstance As frmMain
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Creates the default instance on first use, and again after it has been disposed. The
    ''' m_InitializingDefInstance flag tells the constructor that the getter is the caller.
    ''' </summary>
    Public Shared Property DefInstance() As frmMain
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmMain()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal value As frmMain)
            m_vb6FormDefInstance = value
        End Set
    End Property
    ''' <summary>
    ''' Registers itself as the default instance in two cases: when the DefInstance getter is
    ''' building it, or when it is the first instance of the start-up form. Any reflection failure
    ''' is swallowed and leaves the default instance unset.
    ''' </summary>
    Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Colours txtOriginal by moving SelStart and SelLength and setting SelColor and SelBold on
    ''' each span. The first pass resets everything to WindowText and non-bold. The second colours
    ''' tags, attributes, values and comments. The third colours "&lt;%" to "%&gt;" blocks, and the
    ''' last restores the caret. On Error Resume Next means a failing step is skipped silently and
    ''' the pass carries on.
    ''' </summary>
    Private Sub ColourSyntax()
        On Error Resume Next
        Dim dwgStartPosRecording As Integer
        Dim dwgConstStartpos As Integer
        Dim dwgCheck As String
        Dim FirstPass As Boolean

        ' True only lets the first iteration run while the scan position is still 0. After that, a
        ' position of 0 (no further ">" found) ends the loop.
        FirstPass = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.AppStarting
        apiLockWindowUpdate(txtOriginal.Hwnd)
        txtOriginal.HideSelection = True

        ' Raised so that txtOriginal_SelChange1 ignores the many temporary selections made here.
        ' Otherwise each of them would overwrite txtNew.
        ProcessingColourCoding = True

        'Remember original cursor position
        Dim dwgTagEnd As Integer
        Dim dwgTemp_SelStart As Integer
        Dim dwgTemp_SelLength As Integer
        ' Text of 64000 characters or more is never tag-coloured. This block saves the user's
        ' selection, clears all formatting, and puts the selection back.
        If Len(txtOriginal.Text) < 64000 Then
            dwgTemp_SelStart = txtOriginal.SelStart
            dwgTemp_SelLength = txtOriginal.SelLength
            With txtOriginal
                .SelStart = 0
                .SelLength = Len(txtOriginal.Text)
                .SelColor = System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.WindowText)
                .SelUnderline = False
                .SelBold = False
            End With
            txtOriginal.SelStart = dwgTemp_SelStart
            txtOriginal.SelLength = dwgTemp_SelLength
        End If

        If Len(txtOriginal.Text) < 64000 And ClrSyntaxHTML = True Then
            While dwgConstStartpos < Len(txtOriginal.Text)
                If dwgConstStartpos = 0 And FirstPass = False Then Exit While
                        FirstPass = False
                        Application.DoEvents()
                        Dim dwgTagStart As Integer
                        ' dwgTagStart is the zero-based index of the next "<" (InStr result minus
                        ' 1), so it is -1 when none is left. dwgTagEnd is the one-based position
                        ' of the next ">". For "<b>x" scanned from 0, this gives 0 and 3, so the
                        ' selection covers exactly "<b>".
                        dwgTagStart = InStr(dwgConstStartpos + 1, txtOriginal.Text, "<") - 1
                        dwgTagEnd = InStr(dwgConstStartpos + 1, txtOriginal.Text, ">")
                        ' When another "<" appears before the ">", the tag is treated as cut
                        ' short. It then ends at the next carriage return if one lies in the span,
                        ' otherwise at the next space.
                        If InStr(2, Mid$(txtOriginal.Text, dwgTagStart + 1, dwgTagEnd - dwgTagStart), "<") >= 1 Then
                            If InStr(1, Mid$(txtOriginal.Text, dwgTagStart + 1, dwgTagEnd - dwgTagStart), vbCr) > 0 Then
                                dwgTagEnd = InStr(dwgConstStartpos + 1, txtOriginal.Text, vbCr)
                            Else
                                dwgTagEnd = InStr(dwgConstStartpos + 1, txtOriginal.Text, " ")
                            End If
                        End If
                        ' No "<" left means the scan ends.
                        If dwgTagStart = -1 Then Exit While
                        If dwgTagEnd > Len(txtOriginal.Text) Then Exit While
                        txtOriginal.SelStart = dwgTagStart
                        txtOriginal.SelLength = dwgTagEnd - dwgTagStart
                        txtOriginal.SelColor = DefInstance.ClrSyntaxTag
                        txtOriginal.SelBold = True
                        dwgCheck = txtOriginal.SelText
                        ' The next search starts just after this tag's ">", so every tag is
                        ' visited once in text order.
                        dwgConstStartpos = dwgTagEnd
                        ' Everything after the first space and before the closing ">" gets the
                        ' attribute colour, not bold. For "<a href=x>" at index 0, the space is at
                        ' 3, so SelStart is 3 and SelLength is 10 - 0 - 3 - 1 = 6, covering
                        ' "href=x".
                        If InStr(1, txtOriginal.SelText, " ") <> 0 Then
                            txtOriginal.SelStart = dwgTagStart + InStr(1, dwgCheck, " ")
                            txtOriginal.SelLength = dwgTagEnd - dwgTagStart - InStr(1, dwgCheck, " ") - 1

                            txtOriginal.SelColor = DefInstance.ClrSyntaxAttribute
                            txtOriginal.SelBold = False
                        End If

                        Dim dqstartSelect As Integer
                        Dim dquoteStartSelect As Integer
                        Dim dquoteEndSelect As Integer

                        ' Walks each "=" in the tag text and gives the value after it the value
                        ' colour. A quoted value ends at its closing quote; an unquoted one ends
                        ' at the next space.
                        dqstartSelect = 1
                        ' The loop stops when the search position reaches the tag's length. The
                        ' Len - 1 branch below moves it there when the last value ends one
                        ' character short.
                        While dqstartSelect <> Len(dwgCheck)
                            Application.DoEvents()
                            If InStr(dqstartSelect, dwgCheck, "=") <> 0 Then
                                dquoteStartSelect = InStr(dqstartSelect, dwgCheck, "=")
                                If Mid$(dwgCheck, dquoteStartSelect + 1, 1) = Chr(34) Then
                                    dquoteEndSelect = InStr(dquoteStartSelect + 2, dwgCheck, Chr(34))
                                Else
                                    dquoteEndSelect = InStr(dquoteStartSelect + 2, dwgCheck, " ")
                                End If
                                ' A value with no terminator runs to the character before the
                                ' tag's last one.
                                If dquoteEndSelect = 0 Then dquoteEndSelect = Len(dwgCheck) - 1
                            Else
                                Exit While
                            End If
                            If dqstartSelect = 0 Then Exit While

                            ' For `<a href="y">` at index 0, "=" is at 8 and the closing quote at
                            ' 11. So SelStart is 8 and SelLength is 3, which colours `"y"`. The
                            ' next InStr for "=" from 11 finds none and exits.
                            txtOriginal.SelStart = dwgTagStart + dquoteStartSelect
                            txtOriginal.SelLength = dquoteEndSelect - dquoteStartSelect
                            txtOriginal.SelColor = DefInstance.ClrSyntaxValue
                            If dqstartSelect = Len(dwgCheck) - 1 Then
                                dqstartSelect = Len(dwgCheck)
                            Else
                                dqstartSelect = dquoteEndSelect
                            End If
                        End While


                        ' A tag containing "<!-" is recoloured as a comment through the end of the
                        ' following "-->". For "<!-- a -->" at 0, "-->" is found at 8, giving
                        ' length 10. The scan then resumes at 10, so tags inside the comment keep
                        ' the comment colour.
                        If InStr(1, dwgCheck, "<!-") <> 0 Then
                            txtOriginal.SelStart = dwgTagStart
                            If InStr(dwgTagStart + 1, txtOriginal.Text, "-->") <> 0 Then
                                txtOriginal.SelLength = InStr(dwgTagStart + 1, txtOriginal.Text, "-->") + 2 - dwgTagStart
                                dwgConstStartpos = InStr(dwgTagStart + 1, txtOriginal.Text, "-->") + 2
                            Else
                                txtOriginal.SelLength = dwgTagEnd - dwgTagStart
                            End If
                            txtOriginal.SelColor = DefInstance.ClrSyntaxComment
                            txtOriginal.SelBold = False
                        End If
            End While
        End If

        Dim dCodeStart As Integer
        dCodeStart = 1
        ' Runs whatever ClrSyntaxHTML says. Each "<%" is paired with the next "%>", and both
        ' delimiters are included: "<%x%>" gives SelStart 0 and length 4 - 1 + 2 = 5. The
        ' following search starts at that "%>". The loop ends once either marker is missing.
        While True
            dwgTagEnd = InStr(dCodeStart, txtOriginal.Text, "<%")
            dCodeStart = InStr(dwgTagEnd, txtOriginal.Text, "%>")
            If dwgTagEnd <> 0 And dCodeStart <> 0 Then
                If dCodeStart > dwgTagEnd Then
                    txtOriginal.SelStart = dwgTagEnd - 1
                    txtOriginal.SelLength = dCodeStart - dwgTagEnd + 2
                    txtOriginal.SelColor = DefInstance.ClrSyntaxAsp
                    txtOriginal.SelBold = False
                End If
            End If
            If dwgTagEnd = 0 Or dCodeStart = 0 Then Exit While
        End While

        'Restore Original cursor position

        If Len(txtOriginal.Text) < 64000 Then
            txtOriginal.SelStart = 0
            txtOriginal.SelLength = 1
            ' The first character is forced back to WindowText unless it opens a tag.
            If txtOriginal.SelText <> "<" Then txtOriginal.SelColor = System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.WindowText)
            txtOriginal.SelStart = dwgStartPosRecording
            txtOriginal.SelLength = Len(txtOriginal.Text) - dwgStartPosRecording
            txtOriginal.SelLength = 0
            ' Puts back the caret and selection saved before colouring, so the user's selection
            ' survives a recolour.
            txtOriginal.SelStart = dwgTemp_SelStart
            txtOriginal.SelLength = dwgTemp_SelLength
        Else
            ' For long text this resets all colour, including any ASP colouring done above, so
            ' large files always display plain.
            With txtOriginal
                .SelStart = 0
                .SelLength = Len(txtOriginal.Text)
                .SelColor = System.Drawing.ColorTranslator.ToOle(System.Drawing.SystemColors.WindowText)
                .SelUnderline = False
                .SelStart = dwgTemp_SelStart
                .SelLength = dwgTemp_SelLength
            End With
        End If
        ' Must run only after the last selection move, so the user sees one repaint and
        ' txtOriginal_SelChange1 starts reacting to real selection changes again.
        apiLockWindowUpdate(0)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        txtOriginal.HideSelection = False
        ProcessingColourCoding = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Applies the edit to one file: the exact text selected in txtOriginal must occur exactly
	''' once, and that occurrence is replaced with txtNew.Text. Files with no match or with several
	''' matches are left unsaved. Every call adds one row to lstReport.
	''' </summary>
	Public Sub ChangeFile(ByRef RequestingFile As String)
        Dim dwgLastDoubleClearPos As Integer
        Dim dwgNewTextPos As Integer
        Dim NewTextContaining As String
        Dim DuplicateData As Boolean

		'populates the 'RequestingFile parameter and corrects it.
		NewTextContaining = OpenFileLogic(RequestingFile, False)
		
		' The search is case-sensitive, because no Option Compare is set and the default is
		' Binary.
		dwgNewTextPos = InStr(1, NewTextContaining, txtOriginal.SelText)
		If dwgNewTextPos <= 0 Then
			'Nothing to replace in this file
		ElseIf InStr(dwgNewTextPos + 1, NewTextContaining, txtOriginal.SelText) >= 1 Then
			DuplicateData = True
		Else
			' The file becomes the text before the match, then txtNew, then the text after it. For
			' "abcXYZdef" with selection "XYZ" found at 4, this is Mid(1, 3) = "abc", then the new
			' text, then Mid(3 + 4 = 7) = "def".
			NewTextContaining = Mid$(NewTextContaining, 1, dwgNewTextPos - 1) & txtNew.Text & Mid$(NewTextContaining, Len(txtOriginal.SelText) + dwgNewTextPos)
            ' With RemExcess on, which is the default "1", trailing CRLF pairs are removed one at
            ' a time. For "abc" followed by two CRLFs (length 7), the pair at 6 goes, then the
            ' pair at 4, and the loop stops at "abc" because InStrRev returns 0.
            If GetSetting("ChangeSite2", "Settings", "RemExcess", "1") = "1" Then
                dwgLastDoubleClearPos = Len(NewTextContaining)
                While 1
                    dwgLastDoubleClearPos = InStrRev(NewTextContaining, vbCrLf, dwgLastDoubleClearPos)
                    If dwgLastDoubleClearPos = Len(NewTextContaining) - 1 Then
                        NewTextContaining = Mid$(NewTextContaining, 1, dwgLastDoubleClearPos - 1)
                        dwgLastDoubleClearPos = Len(NewTextContaining)
                    Else
                        Exit While
                    End If
                End While
            End If

            ' Only the single-match path writes to disk.
            SaveFileAsLogic(RequestingFile, NewTextContaining, False)
		End If
		
		
		Dim dwgReportItem As Object
        ' The row text is RequestingFile as it stands after OpenFileLogic has had it ByRef.
        dwgReportItem = lstReport.ListItems.Add(, RequestingFile, RequestingFile)
		
		' SubItems(1) holds the outcome and SubItems(2) the reason. The duplicate test runs last
		' and overrides the "Yes" that the found position would otherwise give.
		With dwgReportItem
			If dwgNewTextPos >= 1 Then
				.SubItems(1) = "Yes"
				.SmallIcon = 1
			Else
				.SubItems(1) = "No"
				.SmallIcon = 2
				.SubItems(2) = "Data to replace not found"
			End If
			If DuplicateData = True Then
				.SubItems(1) = "No"
				.SmallIcon = 2
				.SubItems(2) = "Duplicate data to replace exists"
			End If
		End With
		
	End Sub
	
	''' <summary>
	''' Returns everything before the bare file name, including the trailing backslash. For
	''' "C:\site\a.htm" the name "a.htm" starts at 9, so the first 8 characters "C:\site\" are
	''' returned.
	''' </summary>
	Public Function ReturnPathFromFile(ByRef RequestedFileName As String) As String
        Dim dwgPathLength As Short
		'returns the path of a particular file
		Dim dwgFileNameWithoutPath As String
		
        dwgFileNameWithoutPath = StripFileNamePath(RequestedFileName)
        dwgPathLength = InStrRev(RequestedFileName, dwgFileNameWithoutPath) - 1
		ReturnPathFromFile = Mid$(RequestedFileName, 1, dwgPathLength)
    End Function

    ''' <summary>
    ''' Finds the last backslash by chaining InStr calls and returns the text after it. For example,
    ''' "C:\site\a.htm" gives "a.htm". A string with no backslash is returned unchanged.
    ''' </summary>
    Public Function StripFileNamePath(ByRef t As String) As String
        On Error Resume Next
        Dim n As Short
        Dim rn As Short
        StripFileNamePath = t
        n = InStr(t, "\")
        Do While n <> 0 'loop through all of path
            rn = n
            n = InStr(rn + 1, t, "\")
        Loop
        If rn > 0 Then 'if there is a "\" char
            StripFileNamePath = Mid$(t, rn + 1)
        End If
    End Function

    Private Sub FormFocusControl()
        cmdNext.Focus()
    End Sub

    ''' <summary>
    ''' Indexes 0 to 4 match the wizard panels. Any other value, including panel 5, clears the tip.
    ''' </summary>
    Private Sub WriteTip(ByRef RequestedID As Short)
        On Error Resume Next
        If RequestedID = 0 Then
            lblTip.Text = "Welcome to ChangeSite Express. This window will display important tips to make your work easier."
        ElseIf RequestedID = 1 Then
            lblTip.Text = "Choose the HTML documents from your website for which you want to make a design modification to."
        ElseIf RequestedID = 2 Then
            lblTip.Text = "ChangeSite Express allows you to apply the design modification you make to the reference file throughout your website."
        ElseIf RequestedID = 3 Then
            lblTip.Text = "The text selection you make should be unique and should exist in the same form in all the webpages you chose earlier."
        ElseIf RequestedID = 4 Then
            lblTip.Text = "Backup the files you are about to modify by copying them to a new location. The changes ChangeSite Express will make are irreversible."
        Else
            lblTip.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows the previous panel and hides the current one. It disables Back on panel 0 and brings
    ''' Next back whenever the panel is not the last. cmdNext_Click also calls it to step back when
    ''' a check fails.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        On Error Resume Next
        cmdNext.Enabled = True
        If CurWizardPanel <> 0 Then
            picSheet.Item(CurWizardPanel - 1).Visible = True
            picSheet.Item(CurWizardPanel - 1).Enabled = True
            picSheet.Item(CurWizardPanel).Visible = False
            picSheet.Item(CurWizardPanel).Enabled = False
            CurWizardPanel = CurWizardPanel - 1
        End If
        If CurWizardPanel = 0 Then cmdBack.Enabled = False
        If CurWizardPanel <> picSheet.Count - 1 Then
            cmdNext.Enabled = True
            cmdNext.Visible = True
            cmdFinish.Visible = False
            cmdFinish.Enabled = False
        End If
        FormFocusControl()
        WriteTip(CurWizardPanel)
        lblInformation.Visible = True
    End Sub
    ''' <summary>
    ''' End stops the process at once, without the normal form closing events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
    Private Sub cmdFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinish.Click
        End
    End Sub
    ''' <summary>
    ''' The help file is looked for beside the executable. Panels 1, 2, 3 and 5 open their own topic
    ''' with HH_DISPLAY_TOPIC. Every other panel opens the file itself with HH_DISPLAY_TOC.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Dim strFile As String
        If CurWizardPanel = 1 Then
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm::/topics/using/Using_Step1.htm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOPIC, 0)
        ElseIf CurWizardPanel = 2 Then
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm::/topics/using/Using_Step2.htm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOPIC, 0)
        ElseIf CurWizardPanel = 3 Then
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm::/topics/using/Using_Step3.htm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOPIC, 0)
        ElseIf CurWizardPanel = 5 Then
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm::/topics/using/Using_Step4.htm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOPIC, 0)
        Else
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOC, 0)
        End If
    End Sub
    ''' <summary>
    ''' First moves one panel forward and disables Next on the last panel, then does the work for
    ''' the panel just reached. Panel 5 is the last one, so its processing runs in the same click
    ''' that disables Next.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        On Error Resume Next
        cmdBack.Enabled = True
        If CurWizardPanel <> picSheet.Count - 1 Then
            picSheet.Item(CurWizardPanel + 1).Visible = True
            picSheet.Item(CurWizardPanel + 1).Enabled = True
            picSheet.Item(CurWizardPanel).Visible = False
            picSheet.Item(CurWizardPanel).Enabled = False
            CurWizardPanel = CurWizardPanel + 1
        End If
        If CurWizardPanel = picSheet.Count - 1 Then cmdNext.Enabled = False
        FormFocusControl()

        Dim dwgLoop2 As Integer
        If CurWizardPanel = 2 Then
            ' Stored so that frmMain_Load can reopen this folder when ShowLastDir is "1".
            SaveSetting("ChangeSite2", "Settings", "LastDir", dirDirectory.Path)
            lstReference.Items.Clear()
            ' Adds every file selected in the file list. Names containing "index.htm" in any case
            ' are preselected. lstReference keeps the default single selection, so the last such
            ' file wins.
            For dwgLoop2 = 0 To filSiteFiles.Items.Count - 1
                If Me.filSiteFiles.GetSelected(dwgLoop2) = True Then
                    lstReference.Items.Add(modFileProcessing.ReturnActualLocalDirPath(dirDirectory.Path) & filSiteFiles.Items(dwgLoop2))
                    If InStrRev(LCase(filSiteFiles.Items(dwgLoop2)), "index.htm") >= 1 Then
                        lstReference.SetSelected(lstReference.Items.Count - 1, True)
                    End If
                End If
            Next dwgLoop2
            If lstReference.SelectedItems.Count <= 0 Then
                If lstReference.Items.Count >= 1 Then lstReference.SetSelected(0, True)
            End If
            ' An empty list sends the user back to the file panel.
            If lstReference.Items.Count < 1 Then
                MsgBox("You must select at least one file which you want to modify.", vbInformation, "File Selection Required")
                cmdBack_Click(cmdBack, New System.EventArgs())
                filSiteFiles.Focus()
            End If

        ElseIf CurWizardPanel = 3 Then
            ' lstReference.Text is the selected entry, so an empty value means no reference file
            ' has been chosen.
            If lstReference.Text = "" Then
                MsgBox("You must select a reference file to use to make the modification.", vbInformation, "File Selection Required")
                cmdBack_Click(cmdBack, New System.EventArgs())
                lstReference.Focus()
                Exit Sub
            End If
            ' Written through DefInstance while ColourSyntax works on Me. These are the same
            ' control only while this form is the default instance, as it is when it is the
            ' start-up form.
            DefInstance.txtOriginal.Text = OpenFileLogic(lstReference.Text, False)
            ColourSyntax()

        ElseIf CurWizardPanel = 5 Then 'Graphic Sites: Begin Changes
            Dim dwgLoop5 As Integer
            'Show up the progress box and go for it...
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.AppStarting
            lstReport.ListItems.Clear()
            prgCompleted.Value = 0
            prgCompleted.Max = lstReference.Items.Count
            ' Every listed file is changed, including the reference file itself. The progress
            ' maximum equals the file count, so the bar is full after the last ChangeFile.
            For dwgLoop5 = 0 To lstReference.Items.Count - 1
                lblCompleting.Text = "Changing file " & CStr(dwgLoop5 + 1) & " of " & CStr(lstReference.Items.Count) & " (" & Support.GetItemString(lstReference, dwgLoop5) & ")"
                ChangeFile(Support.GetItemString(lstReference, dwgLoop5))
                prgCompleted.Value = dwgLoop5 + 1
            Next dwgLoop5
            lblCompleting.Text = "File modification complete."
            lblInformation.Visible = False
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            ' Back is disabled once the files are written. Finish now shows in the same place as
            ' Next.
            cmdBack.Enabled = False
            cmdFinish.Visible = True
            cmdFinish.Enabled = True

        End If
        WriteTip(CurWizardPanel)
    End Sub

    Private Sub cmdOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOptions.Click
        ' Shown modally, with the default instance as owner.
        Support.ShowForm(frmOptions.DefInstance, FormShowConstants.Modal, DefInstance)  'Show the options form
    End Sub

    Private Sub dirDirectory_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles dirDirectory.Change
        'File 1 should change when the directory changes...
        Dim dwgTemp As Object
        ' Error 68 gets a Retry/Cancel prompt. Retry's Resume runs the failing assignment again.
        ' Cancel, or any other error, resets the folder to the current drive.
        On Error GoTo ErrorHandler
        filSiteFiles.Path = dirDirectory.Path
        Exit Sub
ErrorHandler:
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        If Err().Number = 68 Then
            dwgTemp = MsgBox(dirDirectory.Path & " is not accessible." & vbCrLf & vbCrLf & "The device is not ready.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical, "Device not Ready")
            If dwgTemp = vbRetry Then
                Resume
            Else
                dirDirectory.Path = drvDrive.Drive
                Exit Sub
            End If
        Else
            GeneralFileError(Err.Number)
            dirDirectory.Path = drvDrive.Drive
            Exit Sub
        End If
    End Sub

    Private Sub drvDrive_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles drvDrive.SelectedIndexChanged
        'Form 1: when we change the drive...
        Dim dwgTemp As Object
        ' Same retry pattern as dirDirectory_Change. On cancel or another error, the drive is set
        ' back from the folder path.
        On Error GoTo ErrorHandler
        dirDirectory.Path = drvDrive.Drive
        Exit Sub
ErrorHandler:
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        If Err().Number = 68 Then
            dwgTemp = MsgBox(drvDrive.Drive & " is not accessible." & vbCrLf & vbCrLf & "The device is not ready.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical, "Device not Ready")
            If dwgTemp = vbRetry Then
                Resume
            Else
                drvDrive.Drive = dirDirectory.Path
                Exit Sub
            End If
        Else
            GeneralFileError(Err.Number)
            drvDrive.Drive = dirDirectory.Path
            Exit Sub
        End If
    End Sub

    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RegLoc As String
        Dim strFile As String

        ' When RegUser fails, the install date code is stored once and the form stays hidden while
        ' Activation is shown. Answering No there ends the process.
        If Not RegUser() Then
            RegLoc = GetSetting("ChangeSite2", "Settings", "Install")
            If RegLoc = "" Then SaveSetting("ChangeSite2", "Settings", "Install", WriteDateCode(Support.Format(Today, "dd"), Support.Format(Today, "mm"), Support.Format(Today, "yyyy")))
            Me.Hide()
            If Activation.ShowDialog() = System.Windows.Forms.DialogResult.No Then
                End
            Else
                Me.Show()
            End If
        End If
        lblVersion.Text = "Release Version: " & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart & "." & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart & "." & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileBuildPart
        WriteTip(0)
        ' From here on, a bad stored pattern or an unreachable last folder is skipped rather than
        ' stopping the load.
        On Error Resume Next
        filSiteFiles.Pattern = GetSetting("ChangeSite2", "Settings", "FilterPattern", "*.htm; *.html")
        If GetSetting("ChangeSite2", "Settings", "ShowLastDir", "1") = "1" Then
            drvDrive.Drive = GetSetting("ChangeSite2", "Settings", "LastDir", "")
            dirDirectory.Path = GetSetting("ChangeSite2", "Settings", "LastDir", "")
        End If
        ' Each default is written only when its setting is missing, so values saved earlier are
        ' kept.
        If GetSetting("ChangeSite2", "Settings", "ColourCodeUpdateTime") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeUpdateTime", "3")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeTag") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeTag", "8388608")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeAttribute") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeAttribute", "8421376")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeValue") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeValue", "8421504")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeComment") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeComment", "32768")
        If GetSetting("ChangeSite2", "Settings", "ColourASPCode") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourASPCode", "128")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeSyntax") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeSyntax", "1")
        If GetSetting("ChangeSite2", "Settings", "ColourCodeURL") = "" Then SaveSetting("ChangeSite2", "Settings", "ColourCodeURL", "16711680")

        If GetSetting("ChangeSite2", "Settings", "ColourCodeSyntax") = "0" Then
            ClrSyntaxHTML = False
        Else
            ClrSyntaxHTML = True
        End If

        ClrSyntaxUpdateTime = GetSetting("ChangeSite2", "Settings", "ColourCodeUpdateTime", "3")
        ' A non-numeric stored colour makes CInt fail. Resume Next then skips the assignment and
        ' leaves the field at 0.
        ClrSyntaxTag = CInt(GetSetting("ChangeSite2", "Settings", "ColourCodeTag", ""))
        ClrSyntaxAttribute = CInt(GetSetting("ChangeSite2", "Settings", "ColourCodeAttribute", ""))
        ClrSyntaxValue = CInt(GetSetting("ChangeSite2", "Settings", "ColourCodeValue", ""))
        ClrSyntaxAsp = CInt(GetSetting("ChangeSite2", "Settings", "ColourASPCode", ""))
        ClrSyntaxComment = CInt(GetSetting("ChangeSite2", "Settings", "ColourCodeComment", ""))
        ' FirstHelp is saved as "true" before the help opens, so the index topic appears only on
        ' the first run.
        If LCase(GetSetting("ChangeSite2", "Settings", "FirstHelp", "false")) = "false" Then
            SaveSetting("ChangeSite2", "Settings", "FirstHelp", "true")
            strFile = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "CSE Help.chm::/topics/Index.htm"
            HtmlHelp(Me.Handle.ToInt32, strFile, HH_DISPLAY_TOPIC, 0)
        End If
    End Sub
    ''' <summary>
    ''' Copies the new selection into txtNew so the user edits a copy. Once txtNew holds more than 5
    ''' characters, the user must confirm first; answering No keeps txtNew, but the txtOriginal
    ''' selection still moves. ChangeFile reads txtOriginal.SelText when the changes run, so the
    ''' final selection is the search text.
    ''' </summary>
    Private Sub txtOriginal_SelChange1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOriginal.SelChange
        If Len(txtNew.Text) > 5 And ProcessingColourCoding = False Then
            If MsgBox("Do you really want to change your selection? If you have already modified your selection, you will lose this work. Choose 'Yes' to change your selection or 'No' to keep your existing selection.", MsgBoxStyle.YesNo, "Confirm Change") = MsgBoxResult.No Then
            Else
                If ProcessingColourCoding = True Then
                Else
                    txtNew.Text = txtOriginal.SelText
                End If
            End If
        Else
            If ProcessingColourCoding = True Then
            Else
                txtNew.Text = txtOriginal.SelText
            End If
        End If
    End Sub

    Private Sub _picSheet_3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _picSheet_3.Paint

    End Sub

    Private Sub Picture1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint

    End Sub

    Private Sub _picSheet_3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles _picSheet_3.Resize

    End Sub

    Private Sub _picSheet_5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _picSheet_5.Paint

    End Sub


    Private Sub dirDirectory_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dirDirectory.SelectedIndexChanged

    End Sub

    Private Sub txtOriginal_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOriginal.Change

    End Sub

    Private Sub picSupportBaseInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSupportBaseInfo.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Process.Start("http://www.vendor.example/support/seal.html")
    End Sub

    Private Sub _picSheet_0_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _picSheet_0.Paint

    End Sub

    ''' <summary>
    ''' Chooses a support page for the current panel. Panels 4 and 5 share the finishing page, so
    ''' the last branch is reached only for a negative panel index.
    ''' </summary>
    Private Sub picSupportBase_Existing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSupportBase_Existing.Click
        If Me.CurWizardPanel = 0 Then
            SupportBase.AccessSupportBase("welcome.html")
        ElseIf Me.CurWizardPanel = 1 Then
            SupportBase.AccessSupportBase("using_step1.html")
        ElseIf Me.CurWizardPanel = 2 Then
            SupportBase.AccessSupportBase("using_step2.html")
        ElseIf Me.CurWizardPanel = 3 Then
            SupportBase.AccessSupportBase("using_step3.html")
        ElseIf Me.CurWizardPanel >= 4 Then
            SupportBase.AccessSupportBase("using_finishing.html")
        Else
            SupportBase.AccessSupportBase("index.html")
        End If
    End Sub
End Class
