Option Strict Off
Option Explicit On
''' <summary>
''' The evaluation and registration dialog that frmMain_Load shows as modRes.Activation while
''' RegUser fails. Continue and a valid registration answer OK; every other way out answers No, and
''' frmMain_Load then ends the program.
''' </summary>
Friend Class frmEvaluation
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Private Sub frmEvaluation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Counts this use and writes the uses and days left, or the expired state.
		EditRest()
	End Sub

	''' <summary>
	''' A valid name and code are kept under RegInfo, so that RegUser holds on later starts.
	''' </summary>
	Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click
		If CheckRegistration() Then
			Rec(txtUserName.Text, txtSet1.Text & "-" & txtSet2.Text & "-" & txtSet3.Text & "-" & txtSet4.Text)
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Else
			MsgBox("The registration code you entered is not valid. Please check your name and code and try again.", MsgBoxStyle.Exclamation, "Invalid Registration Code")
		End If
	End Sub

	Private Sub frmEvaluation_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then Me.DialogResult = System.Windows.Forms.DialogResult.No
	End Sub
End Class
