' Keeps an evaluation counter, an install-date code and registration details in the application's
' "ChangeSite2" settings, and reports their state on the evaluation form held in Activation. The
' stored counter is a hex string: AddRes raises it by one and EditRest lowers it by one, writing
' "-1" once it runs out. EditRest also compares a decoded install date with today against a 30-day
' window, then sets the form's label, buttons and timer. WriteDateCode and ReturnDateCode are
' inverse encodings of that date. ÿÿÿ derives a code from a user name, and RegUser checks the
' stored name and code against it in either order.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Module modRes
    Public AlreadyStarted As Boolean
    Public Activation As New frmEvaluation
    ''' <summary>
    ''' Reads the counter, matches it against Hex(1) to Hex(30) to recover its number, and saves
    ''' that number plus one as hex. For example, "A" gives c = 10 and saves "B". A value with no
    ''' match leaves c at 0, so "1" is saved. A missing setting is first created as Hex(30).
    ''' </summary>
    Public Sub AddRes()
        Dim b As Short
        Dim S As String
        Dim c As Integer
        Dim NoOfRimaining As String

        S = GetSetting("ChangeSite2", "Settings", "Remaining", "")

        If S = "" Then
            'NO REC
            NoOfRimaining = Hex(30)
            SaveSetting("ChangeSite2", "Settings", "Remaining", NoOfRimaining)

        End If

        S = GetSetting("ChangeSite2", "Settings", "Remaining", "")
        If S = "" Then
            If GetSetting("ChangeSite2", "Settings", "Remaining", "") = "" Then SaveSetting("ChangeSite2", "Settings", "Remaining", Hex(10))
            S = GetSetting("ChangeSite2", "Settings", "Remaining", "")
        End If
        ' When the stored value holds a Chr(0), its last character is dropped so the hex
        ' comparison below can match.
        If InStr(1, S, Chr(0)) >= 1 Then
            S = Mid(S, 1, Len(S) - 1)
        End If
        For b = 1 To 30
            If Hex(b) = S Then
                c = b
                Exit For
            End If

        Next
        ' Once the counter is "-1" it is left as is.
        If S = "-1" Then Exit Sub

        NoOfRimaining = CStr(c + 1)

        SaveSetting("ChangeSite2", "Settings", "Remaining", (Hex(CInt(NoOfRimaining))))
    End Sub
    ''' <summary>
    ''' Lowers the counter by one and fills the form's label with the uses and days left. For
    ''' example, "3" gives i = 3 and saves "2". "0", or any value outside Hex(1) to Hex(10), gives i
    ''' = 0 and saves "-1", so the next call goes straight to Expired.
    ''' </summary>
    Public Sub EditRest()
        Dim b As Short
        Dim S As String
        Dim c As Integer
        Dim i As Integer
        Dim d As Boolean

        S = GetSetting("ChangeSite2", "Settings", "Remaining", "")
        If S = "" Then
            'NO REC
            Dim z As String
            z = Hex(10)
            SaveSetting("ChangeSite2", "Settings", "Remaining", z)
        End If
        S = GetSetting("ChangeSite2", "Settings", "Remaining", "")
        If InStr(1, S, Chr(0)) >= 1 Then
            S = Mid(S, 1, Len(S) - 1)
        End If
        If S = "-1" Then GoTo Expired
        For b = 1 To 10
            If Hex(b) = S Then
                i = b
                Exit For

            End If

        Next
        If i = 0 Then
            SaveSetting("ChangeSite2", "Settings", "Remaining", "-1")
        Else
            SaveSetting("ChangeSite2", "Settings", "Remaining", Hex(i - 1))
        End If

        ' The install date comes from the Install setting, which is read back through
        ' ReturnDateCode. c is 30 minus the days since then, so an install five days ago gives c =
        ' 25.
        Dim ObjCode As Object = GetSetting("ChangeSite2", "Settings", "Install", "")
        Dim NoOfDays As Long = 30&
        c = NoOfDays - DateDiff(DateInterval.Day, CDate(ReturnDateCode(ObjCode)), CDate(VB6.Format(Today, "dd/mm/yyyy")))

        ' A date more than 30 days back, or a date in the future, ends the evaluation through
        ' Expired.
        If c < 0 Or c > 30 Then
            d = True
            GoTo Expired
        End If

        If d = True Then
            Activation.lblUsesRemaining.Text = "Your 30 day evaluation period has expired."
        ElseIf i = 1 Then
            Activation.lblUsesRemaining.Text = " You only have 1 use " & "(or " & c & " days) of this product remaining."

        ElseIf i = 0 Then
            Activation.lblUsesRemaining.Text = "After this use your evaluation period expires."

        ElseIf c = 0 Then
            Activation.lblUsesRemaining.Text = "After today " & "(or " & i & " uses) your evaluation period expires."

        ElseIf c = 1 Then
            Activation.lblUsesRemaining.Text = "You have " & i & " uses " & "(or one day) remaining."

        Else
            Activation.lblUsesRemaining.Text = "You have " & i & " uses" & " (or " & c & " days) remaining."

        End If

        ' OLE colour 255 is red, which marks the label when fewer than three uses or days remain.
        If i < 3 Or c < 3 Then Activation.lblUsesRemaining.ForeColor = ColorTranslator.FromOle(255)
        Exit Sub

' Shows the expired message, hides Continue, shows Close and starts the form's expiry timer.
Expired:
        Activation.lblUsesRemaining.ForeColor = Color.Red
        Activation.lblUsesRemaining.Text = "Your evaluation period has expired."
        Activation.cmdContinue.Visible = False
        Activation.cmdClose.Visible = True
        Activation.tmrExpired.Enabled = True
    End Sub
    ''' <summary>
    ''' Multiplies the day by 35 and the month by 18. The year is multiplied by 3 and its digits are
    ''' split around the others with the separators "%", "&amp;" and "$". For example, day 7 and
    ''' month 3 become "245" and "54", placed between "%" and "&amp;" and between "&amp;" and "$".
    ''' </summary>
    Public Function WriteDateCode(ByRef DateDay As Object, ByRef DateMonth As Object, ByRef DateYear As Object) As String
        Dim S As String
        S = Mid((DateYear * 3), 1, 2) & "%" & (DateDay * 35) & "&" & (DateMonth * 18) & "$" & Mid((DateYear * 3), 3, 4)
        WriteDateCode = S
    End Function
    ''' <summary>
    ''' Reverses WriteDateCode. It joins the two year pieces and divides by 3, divides the day and
    ''' month pieces by 35 and 18, and pads both to two digits. It returns "dd/mm/yyyy", which
    ''' EditRest passes to CDate.
    ''' </summary>
    Private Function ReturnDateCode(ByRef DateCode As Object) As String
        Dim s As String
        s = DateCode
        Dim DateYear As String
        DateYear = (Mid(s, 1, InStr(1, s, "%") - 1) & Mid(s, InStr(1, s, "$") + 1, 2)) / 3

        Dim DateMonth As String, DateDay As String
        DateDay = VB6.Format((Mid(s, InStr(1, s, "%") + 1, InStr(1, s, "&") - (InStr(1, s, "%") + 1))) / 35, "00")
        DateMonth = VB6.Format((Mid(s, InStr(1, s, "&") + 1, InStr(1, s, "$") - (InStr(1, s, "&") + 1))) / 18, "00")
        ReturnDateCode = DateDay & "/" & DateMonth & "/" & DateYear
    End Function

    ''' <summary>
    ''' Builds a 19-character code in the form "nnnn-nnnn-nnnn-nnnn" from UN and returns whether RN
    ''' equals it. With On Error Resume Next, a failing step such as reading characters from an
    ''' empty name is skipped and the next line runs.
    ''' </summary>
    Public Function ÿÿÿ(ByRef UN As String, ByRef RN As String) As Boolean
        On Error Resume Next
        Dim r As String, w As Integer, d As Integer
        Dim Ln As Short, H As String, Q As String, I As Integer
        Dim Z As Short
        Ln = Len(UN)
        d = Asc(Mid(UN, CInt(Ln / 2), 1)) + Asc(Mid(UN, CInt(Ln), 1))
        w = Asc(Mid(UN, 1, 1)) * 27
        ' Names shorter than 30 characters are padded to 30 with a fixed filler. Ln keeps the
        ' original length, capped at 30, for the sum below.
        If Ln > 30 Then
            Ln = 30
        Else
            UN = UN & Mid("gbxlwhvjdbkduwamcorgrtjkgrdkiu", 1, 30 - Len(UN))
        End If
        For Z = 1 To Ln

            I = I + (Asc(Mid(UN, Z, 1)) / Z)
        Next

        H = d

        Q = w

        r = I
        ' Each part is padded with fixed digits and cut to four, so each contributes exactly four
        ' characters.
        H = Mid(H & "3927", 1, 4)
        Q = Mid(Q & "7965", 1, 4)
        r = Mid(r & "6865", 1, 4)
        ' w is reused here for the first group: a fixed character's code plus the fourth character
        ' of the padded name plus 4581.
        w = Int(Asc(Mid("picColourSel", 6, 1)) + Int(Asc(Mid(UN, 4, 1))) + Int(4581))
        H = w & r & H & Q


        H = Mid(H, 1, 4) & "-" & Mid(H, 5, 4) & "-" & Mid(H, 9, 4) & "-" & Mid(H, 13, 4)

        If RN = H Then
            ÿÿÿ = True
        Else

            ÿÿÿ = False
        End If
    End Function

    Public Function RegUser() As Boolean

        Dim UKey As String, RKey As String
        Dim uValue As String, rValue As String

        'These are the keys that are checked first a bit later when the Register dialog is
        'not displayed
        UKey = "Usr"
        RKey = "Rno"

        'Get the user and registration numbers
        uValue = GetSetting("ChangeSite2", "RegInfo", UKey, "")
        rValue = GetSetting("ChangeSite2", "RegInfo", RKey, "")

        ' First checks the stored Usr value as the name and Rno as the code. If that fails, it
        ' checks them the other way round.
        If ÿÿÿ(uValue, rValue) = True Then
            RegUser = True
        Else
            rValue = GetSetting("ChangeSite2", "RegInfo", UKey, "")
            uValue = GetSetting("ChangeSite2", "RegInfo", RKey, "")
            If ÿÿÿ(rValue, uValue) = True Then
                'Reverse UN and RN to determine if they were swapped in the registry
                SaveSetting("ChangeSite2", "RegInfo", UKey, GetSetting("BA2003", "RegInfo", UKey, ""))
                SaveSetting("ChangeSite2", "RegInfo", RKey, GetSetting("BA2003", "RegInfo", RKey, ""))
                RegUser = True
            Else


                RegUser = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Stores the entered name and code under Usr and Rno. RegUser and the two Return functions
    ''' read them back from there.
    ''' </summary>
    Public Sub Rec(ByRef UN As Object, ByRef RC As Object)

        Dim UKey As String, RKey As String
        'This routine is activated when a registration code is entered in the
        'registration dialog and they select register

        UKey = "Usr"
        RKey = "Rno"

        'This person wants to be registered save the reg. info to the registry
        SaveSetting("ChangeSite2", "RegInfo", UKey, CStr(UN))
        SaveSetting("ChangeSite2", "RegInfo", RKey, CStr(RC))

    End Sub

    Public Function ReturnUser() As String

        Dim UKey As String, RKey As String
        Dim rValue As String, uValue As String
        UKey = "Usr"
        RKey = "Rno"

        'Get the user and registration numbers

        uValue = GetSetting("ChangeSite2", "RegInfo", UKey, "")

        ReturnUser = uValue

        Exit Function

    End Function
    Public Function ReturnRegCode() As String

        Dim UKey As String, RKey As String
        Dim rValue As String, uValue As String
        UKey = "Usr"
        RKey = "Rno"

        'Get the user and registration numbers


        rValue = GetSetting("ChangeSite2", "RegInfo", RKey, "")


        ReturnRegCode = rValue

        Exit Function

    End Function

End Module
