''' <summary>
''' Starts ChangeSite as Sub Main does, in trial, and answers its dialogs.
''' </summary>
Module Program
    ''' <summary>
    ''' A new machine: no settings kept yet.
    ''' </summary>
    Public Sub FreshSettings()
        If GetAllSettings("ChangeSite2", "Settings") IsNot Nothing OrElse GetAllSettings("ChangeSite2", "RegInfo") IsNot Nothing Then DeleteSetting("ChangeSite2")
    End Sub

    ''' <summary>
    ''' Shows a new evaluation dialog as frmMain_Load shows it, lets Answer act once it is shown and
    ''' returns the dialog.
    ''' </summary>
    Public Function ShowEvaluation(ByVal Answer As Action(Of frmEvaluation)) As frmEvaluation
        NewActivation()
        AddHandler modRes.Activation.Shown, Sub() Answer(modRes.Activation)
        modRes.Activation.ShowDialog()
        Return modRes.Activation
    End Function

    ''' <summary>
    ''' The dialog of a new start; the last one is disposed, as its process would have ended.
    ''' </summary>
    Private Sub NewActivation()
        modRes.Activation.Dispose()
        modRes.Activation = New frmEvaluation
    End Sub

    ''' <summary>
    ''' A start of the program: the first frmMain becomes the default instance, and the evaluation
    ''' dialog is answered with Continue.
    ''' </summary>
    Public Function StartProgram() As frmMain
        frmMain.DefInstance = Nothing
        NewActivation()
        AddHandler modRes.Activation.Shown, Sub() modRes.Activation.cmdContinue.PerformClick()
        Dim Main As New frmMain
        Main.Show()
        Return Main
    End Function

    ''' <summary>
    ''' Runs Action; each form that it shows and Match takes is handed to Act once, and the forms'
    ''' titles are returned in the order shown.
    ''' </summary>
    Public Function WhenShown(ByVal Match As Func(Of Form, Boolean), ByVal Act As Action(Of Form), ByVal Action As Action) As List(Of String)
        Dim Titles As New List(Of String)
        Dim Known As New List(Of Form)(Application.OpenForms.Cast(Of Form).Where(Function(Open) Open.Visible))
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Known.Contains(Open) OrElse Not Open.Visible OrElse Not Match(Open) Then Continue For
                                       Known.Add(Open)
                                       Titles.Add(Open.Text)
                                       Act(Open)
                                   Next
                               End Sub
        Watch.Start()
        Try
            Action()
        Finally
            Watch.Dispose()
        End Try
        Return Titles
    End Function

    ''' <summary>
    ''' Runs Action, answering each message box that it shows with the button called Answer.
    ''' </summary>
    Public Function Answering(ByVal Answer As String, ByVal Action As Action) As List(Of String)
        Return WhenShown(Function(Box) Box.GetType.Assembly Is GetType(Form).Assembly, Sub(Box) Box.Controls.OfType(Of Button).First(Function(Choice) Choice.Text.Replace("&", "") = Answer).PerformClick(), Action)
    End Function

    ''' <summary>
    ''' A new folder holding the given files, each name followed by its text.
    ''' </summary>
    Public Function NewSite(ByVal ParamArray NamesAndTexts As String()) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        For Index As Integer = 0 To NamesAndTexts.Length - 1 Step 2
            File.WriteAllText(Path.Combine(Folder, NamesAndTexts(Index)), NamesAndTexts(Index + 1))
        Next
        Return Folder
    End Function

    ''' <summary>
    ''' Panel 1: opens Folder and chooses all of its listed files.
    ''' </summary>
    Public Sub ChooseAll(ByVal Main As frmMain, ByVal Folder As String)
        Main.dirDirectory.Path = Folder
        For Index As Integer = 0 To Main.filSiteFiles.Items.Count - 1
            Main.filSiteFiles.SetSelected(Index, True)
        Next
    End Sub

    Public Sub ClickNext(ByVal Main As frmMain, ByVal Times As Integer)
        For Count As Integer = 1 To Times
            Main.cmdNext.PerformClick()
        Next
    End Sub
End Module
