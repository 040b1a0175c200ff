Option Strict Off
Option Explicit On
''' <summary>
''' Every file operation here creates its own late-bound Scripting.FileSystemObject. Failures go to
''' GeneralFileError in modErrors, which only shows a dialog, so callers see an empty result or an
''' unchanged file rather than an exception.
''' </summary>
Module modFileProcessing
	'*******************************************************************************************
	'*Program       : modFileProcessing.bas                                                   *
	'*Description   : This module contains standard file handling procedures that can be      *
	'*               used by other segments of the program to open/save/close files.          *
	'*                                                                                        *
	'******************************************************************************************

	' Variables
	Public ProcessingColourCoding As Boolean

	' Constants
	Public Const EscapeKey As Short = 27 ' This is used to cancel event procedures.

	Public Function CheckIfFileExists(ByRef DetermineFilePath As String) As Boolean
		' **************************************************************************
		' **************************************************************************
		' **  The function below will check for the existence of a designated     **
		' **  file, and will return a value of true if the file exists, or false  **
		' **  if it doesn't.                                                      **
		' **************************************************************************
		' **************************************************************************

		' Variables
		Dim TestFileSystem As Object

		' Initialize the filesystem object
		TestFileSystem = CreateObject("Scripting.FileSystemObject")

		' FileExists is true only for an existing file, so a folder path and a missing file both
		' give False; a new COM object is created on each call.
		If TestFileSystem.FileExists(DetermineFilePath) = True Then
			CheckIfFileExists = True
		Else
			CheckIfFileExists = False
		End If
	End Function

	''' <summary>
	''' On failure the result is left unassigned, so the caller receives Nothing after the error
	''' dialog has been shown. UseUnicode must match the encoding the file was written with, such as
	''' a file saved by SaveFileAsLogic with the same flag.
	''' </summary>
	Public Function OpenFileLogic(ByRef RequestedFileName As String, ByRef UseUnicode As Boolean) As String
		' **************************************************************************
		' **************************************************************************
		' **  The function below will open a file based upon the current          **
		' **  filename submitted to it, and will return the contents of the file  **
		' **  it opens.                                                           **
		' **************************************************************************
		' **************************************************************************

		On Error GoTo ErrOccurred

		' Change cursor to hourglass, as this thread is likely to be lengthy.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.AppStarting

		' Variables
		Dim TFO As Object
		Dim ReturnedFileReference As Object
		Dim ReadFromFile As Object

		' Initialize File System object
		TFO = CreateObject("Scripting.FileSystemObject")

		' Identify the selected file and open it.
		ReturnedFileReference = TFO.GetFile(RequestedFileName)

		If UseUnicode = False Then
			' Mode 1 opens the file for reading, and format 0 reads its bytes as ANSI text.
			ReadFromFile = ReturnedFileReference.OpenAsTextStream(1, 0)
		Else
			' Format -1 reads the file as Unicode, matching a file written by SaveFileAsLogic with
			' UseUnicode True.
			ReadFromFile = ReturnedFileReference.OpenAsTextStream(1, -1)
		End If

		' Read the file contents
		OpenFileLogic = ReadFromFile.ReadAll

		' Close the respective file.
		ReadFromFile.Close()

		' Refresh cursor icon.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

		' Leaves before the handler; the AppStarting cursor set above is reset on both the normal
		' path and the error path.
		Exit Function

ErrOccurred:
		' Refresh the mouse pointer.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

		' An empty file can not be read; carry on in that case.
		If Err.Number = 62 Then
			' ReadAll on a zero-length file raises error 62. In that case Resume Next continues at
			' the Close call, the result stays unassigned and no dialog appears, while error 62 on
			' a file with content falls through to the File Corrupt message.
			If FileLen(RequestedFileName) = 0 Then
				Resume Next
			End If
		End If

		' Activate the general file error procedure.
		GeneralFileError(Err.Number)
		' A stream opened before the failure is closed too.
		If Not ReadFromFile Is Nothing Then ReadFromFile.Close()

	End Function

	Public Sub SaveFileAsLogic(ByRef RequestedFileName As String, ByRef RequestedContent As String, ByRef UseUnicode As Boolean)
		' **************************************************************************
		' **************************************************************************
		' **  The function below will take the data submitted and will attempt    **
		' **  to create a new file with that data.                                **
		' **************************************************************************
		' **************************************************************************

		On Error GoTo ErrOccurred

		' Variables
		Dim TFO As Object
		Dim WriteToFile As Object

		' Initialize File System object
		TFO = CreateObject("Scripting.FileSystemObject")

		' The True argument overwrites an existing file of the same name, and UseUnicode selects
		' Unicode or ANSI output. WriteLine below appends a line break, so content "abc" is stored
		' as "abc" plus CRLF and gains one more line break each time it is reopened and saved.
		WriteToFile = TFO.CreateTextFile(RequestedFileName, True, UseUnicode)
		' Save the contents of the original file to the new file.
		WriteToFile.WriteLine(RequestedContent)
		' Close the file.
		WriteToFile.Close()

		Exit Sub

' Unlike OpenFileLogic, this routine never sets the busy cursor, so the reset here only replaces
' whatever cursor the caller had set.
ErrOccurred:
		'  Refresh cursor icon.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

		' Activate the general file error procedure.
		GeneralFileError(Err.Number)
	End Sub

	''' <summary>
	''' Only a backslash counts as a trailing separator: "C:\Site" becomes "C:\Site\", "C:\Site\" is
	''' returned as is, and "C:/Site/" becomes "C:/Site/\". The test reads the character at position
	''' Len(PathLocation), so the path is expected to be non-empty.
	''' </summary>
	Public Function ReturnActualLocalDirPath(ByRef PathLocation As String) As String
		' **************************************************************************
		' **************************************************************************
		' **  The function below will check whether the path submitted to it      **
		' **  already ends with a backslash.  If it does, the path is returned    **
		' **  unchanged; otherwise a backslash is added to the end of the path.   **
		' **************************************************************************
		' **************************************************************************

		' Activate directory configuration through comparison of compared strings.
		If Mid(PathLocation, Len(PathLocation), 1) = "\" Then ' The backslash exists as the last character in the path.
			ReturnActualLocalDirPath = PathLocation
		Else ' We need to add the separate backslash character to the path value.
			ReturnActualLocalDirPath = PathLocation & "\"
		End If
	End Function
End Module
