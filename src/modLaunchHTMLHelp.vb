Option Strict Off
Option Explicit On
''' <summary>
''' Collects the command codes for the HtmlHelpA entry point in hhctrl.ocx, together with its
''' Declare. A caller passes one of these Short constants as uCommand, where it widens to Integer,
''' along with the owner window handle, the compiled help file path as an ANSI string and a
''' command-specific dwData value.
''' </summary>
Module modLaunchHTMLHelp
	'*******************************************************************************************
	'*Program       : modLaunchHTMLHelp.bas                                                   *
	'*Description   : Defines consts and functions necessary for htmlhelp launch             *
	'*                                                                                        *
	'*******************************************************************************************

	' Constants needed for help API call
	Public Const HH_DISPLAY_TOPIC As Short = &H0s
	Public Const HH_DISPLAY_TOC As Short = &H1s
	Public Const HH_DISPLAY_INDEX As Short = &H2s
	Public Const HH_SET_WIN_TYPE As Short = &H4s
	Public Const HH_GET_WIN_TYPE As Short = &H5s
	Public Const HH_GET_WIN_HANDLE As Short = &H6s
	''' <summary>
	''' The codes jump from 6 to 14 here, and the values between are not declared in this module.
	''' </summary>
	Public Const HH_DISPLAY_TEXT_POPUP As Short = &HEs
	Public Const HH_HELP_CONTEXT As Short = &HFs
	Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10s
	Public Const HH_TP_HELP_WM_HELP As Short = &H11s

	' Definition of the API version of the HtmlHelp function.
	' --- We can use the alias function to indicate how we call the help
	Public Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
End Module
