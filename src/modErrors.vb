Option Strict Off
Option Explicit On
''' <summary>
''' Holds the registration check and two message-only error handlers. Neither handler raises, logs
''' or retries, so the calling routine decides what happens after the dialog closes.
''' </summary>
Module modErrors
	'*******************************************************************************************
	'*Program       : modErrors.bas                                                           *
	'*Description   : This modules' purpose is to handle generic errors of a native nature.   *
	'*                This module also contains procedures and functions that provide the      *
	'*                program with a generalized and direct view of the applications' status.  *
	'*                                                                                        *
	'******************************************************************************************

	Public Const NoEventsObjectName As String = "picColourSel" ' Used for objects when no events are to be fired, hidden or visible.

	''' <summary>
	''' Rebuilds the code from whatever the text boxes on modRes.Activation hold at the time of the
	''' call and leaves the decision entirely to the check in modRes that RegUser also calls.
	''' </summary>
	Public Function CheckRegistration() As Boolean
		' **************************************************************************
		' **************************************************************************
		' **                                                                      **
		' **                         CONTROL REGISTRATION                         **
		' **                                                                      **
		' **************************************************************************
		' **************************************************************************

		' Variables
		Dim CName As String
		Dim CRegCode As String

		CName = modRes.Activation.txtUserName.Text
		' Segments are joined with hyphens, so AB12, CD34, EF56 and GH78 give
		' "AB12-CD34-EF56-GH78"; empty boxes still produce the hyphens, giving "---".
		CRegCode = modRes.Activation.txtSet1.Text & "-" & modRes.Activation.txtSet2.Text & "-" & modRes.Activation.txtSet3.Text & "-" & modRes.Activation.txtSet4.Text
		If modRes.ÿÿÿ(CName, CRegCode) Then
			CheckRegistration = True
		Else
			CheckRegistration = False
		End If
	End Function

	''' <summary>
	''' Maps a Visual Basic run-time error number to a fixed message box and always returns 0, since
	''' no return value is assigned. Err.Number narrows to Short when passed under Option Strict
	''' Off, so only codes in the Short range get here.
	''' </summary>
	Public Function GeneralFileError(ByRef ErrType As Short) As Short
		' **************************************************************************
		' **************************************************************************
		' **                                                                      **
		' **     General Error Handling Procedure for: 		                      **
		' **     - File/Directory Operations                                      **
		' **     - Printing                                                       **
		' **     - All other general errors and their associated procedure calls  **
		' **                                                                      **
		' **************************************************************************
		' **************************************************************************
		' Variables.
		Dim ErrorMessage As String

		' Each known number shows exactly one dialog with its own title, and any number without a
		' case falls to the generic message at the end.
		Select Case ErrType

			Case 71
				ErrorMessage = "The disk is not ready. Make sure that a disk is available."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Disk Not Ready!")

			Case 68
				ErrorMessage = "The path does not exist."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Invalid Path!")

			Case 57
				ErrorMessage = "An internal disk error occurred."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Internal Disk Error!")

			Case 61
				ErrorMessage = "The disk is full. Please replace the disk, create more free space, or specify a new drive."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Disk Is Full!")

			' Errors 64 and 52 show the same message and title, so the user cannot tell them
			' apart; 68 and 76 above likewise share their text but differ in title.
			Case 64
				ErrorMessage = "You can not use that file name."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Illegal File Name")

			Case 52
				ErrorMessage = "You can not use that file name."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Illegal File Name")

			Case 76
				ErrorMessage = "The path does not exist."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Path Not Found")

			Case 54
				ErrorMessage = "The file can not be opened for that type of access."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Bad File Mode")

			Case 55
				ErrorMessage = "The file is already open. If it is open in another application, try closing it."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "File Already Open")

			' OpenFileLogic resumes past error 62 for zero-length files, so when called from there
			' this dialog appears only for files that have content.
			Case 62
				ErrorMessage = "The file is corrupt, or is in the wrong format."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "File Corrupt")

			Case 53
				ErrorMessage = "The file could not be found."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "File Not Found")

			Case 58
				ErrorMessage = "The file already exists."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "File Already Exists")

			Case 67
				ErrorMessage = "There are too many files open." & vbNewLine & "Please close some, and try again."
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "Too Many Files Open")
				' Resume next is present in error calling procedure.

			Case 7
				' Same error number as in GeneralErrorHandler, but shown here with an Information
				' icon and different wording.
				ErrorMessage = "There is not enough memory to complete the operation." & vbNewLine & "Please close some applications, and then try again."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Out of Memory")

			Case 70
				ErrorMessage = "An attempt was made to write to a write-protected disk, or a locked file." & vbNewLine & "The operation could not be completed."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Can Not Write to File")

			Case 75
				ErrorMessage = "The file could not be opened." & vbNewLine & "The path specified may not exist, or the file may be read-only."
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Path/File Access Error")

			Case Else
				' Reads the live Err object instead of ErrType, so the text describes whatever
				' error is pending when this runs; with no pending error only the prefix carries
				' meaning.
				ErrorMessage = "Unknown error:" & vbNewLine & Err.Description
				MsgBox(ErrorMessage, MsgBoxStyle.Information, "Unknown Error")
		End Select
	End Function

	''' <summary>
	''' Handles only errors 7 and 31001, showing the same critical memory message for both. Any
	''' other number shows nothing, and the function returns 0 in every case.
	''' </summary>
	Public Function GeneralErrorHandler(ByRef ErrNumber As Short) As Short
		' **************************************************************************
		' **************************************************************************
		' **                                                                      **
		' **     General Error Handling Procedure for: 		                      **
		' **     - Memory High-Level Errors                                       **
		' **     - All other general errors.                                      **
		' **                                                                      **
		' **************************************************************************
		' **************************************************************************

		' Handle all other high-level errors here.

		Dim ErrorMessage As String

		Select Case ErrNumber
			Case 7
				ErrorMessage = "There is insufficient memory to complete this operation. You might need to close some documents before you continue."

				MsgBox(ErrorMessage, MsgBoxStyle.Critical, "Insufficient Memory")
			' 31001 shares its out-of-memory text and title with 7, so both reach the user as one
			' condition.
			Case 31001
				ErrorMessage = "There is insufficient memory to complete this operation. You might need to close some documents before you continue."

				MsgBox(ErrorMessage, MsgBoxStyle.Critical, "Insufficient Memory")
		End Select
	End Function
End Module
