Option Strict Off
Option Explicit On
Friend Class frmOptions
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' Only the first instance becomes the shared default: either the one DefInstance is
		' constructing, or one whose type is the entry point's declaring type. Later instances
		' leave the default untouched.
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

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmOptions
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmOptions
		Get
			' A closed form is disposed, so the next access builds a new instance. The flag lets
			' the constructor store itself as the default during that creation.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmOptions()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmOptions)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private Sub Command1_Click()
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Closes the shared default instance, which is this form only when it was opened through
		' DefInstance.
		DefInstance.Close()
	End Sub
	
	''' <summary>
	''' Each checkbox is saved as "1" or "0" under the Settings section. The filter pattern goes to
	''' both the registry and the main window's file list, and the colour choice is pushed to
	''' frmMain before the dialog closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If chkShowLastDir.CheckState = System.Windows.Forms.CheckState.Checked Then
			SaveSetting("ChangeSite2", "Settings", "ShowLastDir", "1")
		Else
			SaveSetting("ChangeSite2", "Settings", "ShowLastDir", "0")
		End If
		
		
		If chkRemExcess.CheckState = System.Windows.Forms.CheckState.Checked Then
			SaveSetting("ChangeSite2", "Settings", "RemExcess", "1")
		Else
			SaveSetting("ChangeSite2", "Settings", "RemExcess", "0")
		End If
		
		SaveSetting("ChangeSite2", "Settings", "FilterPattern", txtFilteringPattern.Text)
		frmMain.DefInstance.filSiteFiles.Pattern = txtFilteringPattern.Text
		
		' An Indeterminate box counts as off.
		If chkUseColourCode.CheckState = System.Windows.Forms.CheckState.Checked Then
			frmMain.DefInstance.ClrSyntaxHTML = True
			SaveSetting("ChangeSite2", "Settings", "ColourCodeSyntax", "1")
		Else
			frmMain.DefInstance.ClrSyntaxHTML = False
			SaveSetting("ChangeSite2", "Settings", "ColourCodeSyntax", "0")
		End If
		
		DefInstance.Close()
	End Sub
	
	Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' A missing value reads as "1", so both of the first checkboxes start checked on first
        ' run.
        If GetSetting("ChangeSite2", "Settings", "ShowLastDir", "1") = "1" Then
			chkShowLastDir.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkShowLastDir.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
        If GetSetting("ChangeSite2", "Settings", "RemExcess", "1") = "1" Then
			chkRemExcess.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkRemExcess.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

        ' With no saved pattern, the box shows "*.htm; *.html".
        txtFilteringPattern.Text = GetSetting("ChangeSite2", "Settings", "FilterPattern", "*.htm; *.html")
        ' Unlike the other checkboxes, colour coding starts unchecked when no value has been
        ' saved.
        If GetSetting("ChangeSite2", "Settings", "ColourCodeSyntax", "") = "1" Then
            chkUseColourCode.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkUseColourCode.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
	End Sub
End Class
