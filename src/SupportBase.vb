''' <summary>
''' Opens a support web page for users that RegUser reports as registered, and otherwise offers to
''' open a purchase page.
''' </summary>
Friend Module SupportBase
    Public Sub AccessSupportBase(ByVal RequestedPage As String)

        'Access the specified page of the Support Base

        On Error Resume Next

        ' In Visual Basic, Nothing also compares equal to "", so a missing page name opens the
        ' start page too.
        If RequestedPage = "" Then RequestedPage = "index.html"

        If RegUser() = True Then

            ' Because of On Error Resume Next, a failed browser launch is silently skipped.
            Call Process.Start("http://www.elvonex.example/support/changesite/" & RequestedPage)

        Else

            ' Only a Yes answer opens the purchase page; No simply returns.
            If MsgBox("SupportBase.NET is a free software-integrated technical support service available exclusively to RenlaNo customers who have purchased the full version of this product." & vbCrLf & vbCrLf & "Would you like to purchase the full version of this product now?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "SupportBase.NET") = MsgBoxResult.Yes Then
                Call Process.Start("https://www.regnow.com/softsell/nph-softsell.cgi?item=6681-3&linkid=supportbasechangesite")
            End If

        End If

    End Sub
End Module
