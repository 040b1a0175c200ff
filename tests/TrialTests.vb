''' <summary>
''' The start, the trial count and the registration dialog.
''' </summary>
Public Class TrialTests
    <Fact>
    Public Sub StartShowsTheEvaluationDialogThenTheFirstPanel()
        FreshSettings()
        Using Main As frmMain = StartProgram()
            ' After StartProgram returns, modRes.Activation still holds the evaluation dialog, so
            ' its label and result can be read. Fresh settings give ten uses.
            Assert.Equal("You have 10 uses (or 30 days) remaining.", modRes.Activation.lblUsesRemaining.Text)
            Assert.Equal(DialogResult.OK, modRes.Activation.DialogResult)
            Assert.True(Main.Visible)
            Assert.True(Main._picSheet_0.Visible)
            Assert.Equal("Welcome to ChangeSite", Main.Label11.Text)
            Assert.Equal("Release Version: 2.5.0", Main.lblVersion.Text)
            Assert.StartsWith("Welcome to ChangeSite Express.", Main.lblTip.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachStartCountsAUseUntilOnlyCloseIsOffered()
        FreshSettings()
        ' The first start uses one count, so the loop begins at start 2.
        StartProgram().Dispose()
        Dim Shown As New List(Of String)
        Dim Offered As New List(Of String)
        For Start As Integer = 2 To 12
            ' ShowEvaluation hands the open dialog to the action and returns the dialog
            ' afterwards. The action records which buttons are visible as "Continue/Close" and
            ' clicks whichever one is offered.
            Dim Dialog As frmEvaluation = ShowEvaluation(Sub(Evaluation)
                                                             Offered.Add(Evaluation.cmdContinue.Visible & "/" & Evaluation.cmdClose.Visible)
                                                             If Evaluation.cmdContinue.Visible Then Evaluation.cmdContinue.PerformClick() Else Evaluation.cmdClose.PerformClick()
                                                         End Sub)
            Shown.Add(Dialog.lblUsesRemaining.Text)
            If Start = 2 Then Assert.NotEqual(Color.Red.ToArgb(), Dialog.lblUsesRemaining.ForeColor.ToArgb())
            ' Start n shows 11 - n uses, so start 2 shows 9 and is not red, while start 9 shows 2
            ' and is red.
            If Start = 9 Then Assert.Equal(Color.Red.ToArgb(), Dialog.lblUsesRemaining.ForeColor.ToArgb())
            ' Start 10 has the one-use wording and start 11 the last-use wording. Start 12 is past
            ' ten uses, shows the expired wording and answers No.
            Assert.Equal(If(Start < 12, DialogResult.OK, DialogResult.No), Dialog.DialogResult)
        Next
        Assert.Equal("You have 9 uses (or 30 days) remaining.", Shown(0))
        Assert.Equal("You have 2 uses (or 30 days) remaining.", Shown(7))
        Assert.Equal(" You only have 1 use (or 30 days) of this product remaining.", Shown(8))
        Assert.Equal("After this use your evaluation period expires.", Shown(9))
        Assert.Equal("Your evaluation period has expired.", Shown(10))
        ' Index 9 is start 11, where Continue is still offered; index 10 is start 12, where only
        ' Close remains.
        Assert.Equal("True/False", Offered(9))
        Assert.Equal("False/True", Offered(10))
        ' After expiry the dialog's tmrExpired timer is left running.
        Assert.True(modRes.Activation.tmrExpired.Enabled)
    End Sub

    <Fact>
    Public Sub TheTrialExpiresThirtyDaysAfterInstall()
        FreshSettings()
        ' Thirty-one days back passes the thirty-day limit, although no use has been counted yet.
        Dim Installed As Date = Today.AddDays(-31)
        ' The install date is stored through WriteDateCode from its day, month and year before any
        ' start.
        SaveSetting("ChangeSite2", "Settings", "Install", WriteDateCode(Installed.Day, Installed.Month, Installed.Year))
        Dim Dialog As frmEvaluation = ShowEvaluation(Sub(Evaluation) Evaluation.cmdClose.PerformClick())
        Assert.Equal("Your evaluation period has expired.", Dialog.lblUsesRemaining.Text)
        Assert.Equal(DialogResult.No, Dialog.DialogResult)
    End Sub

    <Fact>
    Public Sub AnEmptyOrMadeUpCodeIsRefusedAndNothingIsKept()
        FreshSettings()
        StartProgram().Dispose()
        Dim StillOpen As Boolean
        ' The first cmdRegister click comes before the fields are filled, and the second submits
        ' the made-up code. Each gives an Invalid Registration Code message, answered OK, and the
        ' dialog stays open for Continue.
        Dim Titles As List(Of String) = Answering("OK", Sub() ShowEvaluation(Sub(Evaluation)
                                                                                 Evaluation.cmdRegister.PerformClick()
                                                                                 Evaluation.txtUserName.Text = "Jane Doe"
                                                                                 Evaluation.txtSet1.Text = "1234"
                                                                                 Evaluation.txtSet2.Text = "5678"
                                                                                 Evaluation.txtSet3.Text = "9012"
                                                                                 Evaluation.txtSet4.Text = "3456"
                                                                                 Evaluation.cmdRegister.PerformClick()
                                                                                 StillOpen = Evaluation.Visible
                                                                                 Evaluation.cmdContinue.PerformClick()
                                                                             End Sub))
        Assert.Equal({"Invalid Registration Code", "Invalid Registration Code"}, Titles)
        Assert.True(StillOpen)
        ' A refused code leaves the registered flag false and the stored user name empty.
        Assert.False(RegUser())
        Assert.Equal("", GetSetting("ChangeSite2", "RegInfo", "Usr", ""))
    End Sub

    <Fact>
    Public Sub ClosingTheDialogAnyOtherWayAnswersNo()
        FreshSettings()
        StartProgram().Dispose()
        ' Closing the form directly rather than through a button still sets DialogResult to No.
        Assert.Equal(DialogResult.No, ShowEvaluation(Sub(Evaluation) Evaluation.Close()).DialogResult)
    End Sub
End Class
