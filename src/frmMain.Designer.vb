Option Strict Off
Option Explicit On

Partial Class frmMain
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdOptions As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents cmdFinish As System.Windows.Forms.Button
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdExit As System.Windows.Forms.Button
	Public WithEvents imlInstalled As AxMSComctlLib.AxImageList
	Public WithEvents fmeDiv As System.Windows.Forms.GroupBox
	Public WithEvents _picSheet_3 As System.Windows.Forms.Panel
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents _picSheet_4 As System.Windows.Forms.Panel
	Public WithEvents prgCompleted As AxMSComctlLib.AxProgressBar
	Public WithEvents lstReport As AxMSComctlLib.AxListView
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents lblCompleting As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents lblInformation As System.Windows.Forms.Label
	Public WithEvents _picSheet_5 As System.Windows.Forms.Panel
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _picSheet_0 As System.Windows.Forms.Panel
	Public WithEvents _picSheet_1 As System.Windows.Forms.Panel
	Public WithEvents lstReference As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _picSheet_2 As System.Windows.Forms.Panel
	Public WithEvents picSheet As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
	Friend WithEvents hlpMain As System.Windows.Forms.HelpProvider
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents Image5 As System.Windows.Forms.PictureBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblTip As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents lblConnecting As System.Windows.Forms.Label
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Public WithEvents lblProductName As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents dirDirectory As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
	Public WithEvents drvDrive As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents filSiteFiles As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents txtOriginal As AxRichTextLib.AxRichTextBox
	Public WithEvents txtNew As AxRichTextLib.AxRichTextBox
	Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents picSupportBase_Existing As System.Windows.Forms.PictureBox
	Friend WithEvents picSupportBaseInfo As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picSupportBase_Existing = New System.Windows.Forms.PictureBox
        Me.cmdOptions = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdFinish = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.imlInstalled = New AxMSComctlLib.AxImageList
        Me.fmeDiv = New System.Windows.Forms.GroupBox
        Me._picSheet_3 = New System.Windows.Forms.Panel
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.txtNew = New AxRichTextLib.AxRichTextBox
        Me.txtOriginal = New AxRichTextLib.AxRichTextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me._picSheet_4 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me._picSheet_5 = New System.Windows.Forms.Panel
        Me.prgCompleted = New AxMSComctlLib.AxProgressBar
        Me.lstReport = New AxMSComctlLib.AxListView
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblCompleting = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblInformation = New System.Windows.Forms.Label
        Me._picSheet_0 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.picSupportBaseInfo = New System.Windows.Forms.PictureBox
        Me._picSheet_1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.filSiteFiles = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.dirDirectory = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.drvDrive = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblConnecting = New System.Windows.Forms.Label
        Me._picSheet_2 = New System.Windows.Forms.Panel
        Me.lstReference = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.picSheet = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray(Me.components)
        Me.hlpMain = New System.Windows.Forms.HelpProvider
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.Image5 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblTip = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.imlInstalled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._picSheet_3.SuspendLayout()
        CType(Me.txtNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me._picSheet_4.SuspendLayout()
        Me._picSheet_5.SuspendLayout()
        CType(Me.prgCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._picSheet_0.SuspendLayout()
        Me._picSheet_1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me._picSheet_2.SuspendLayout()
        CType(Me.picSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture2.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picSupportBase_Existing
        '
        Me.picSupportBase_Existing.AccessibleDescription = "Support Base .NET"
        Me.picSupportBase_Existing.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.picSupportBase_Existing.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSupportBase_Existing.Image = CType(resources.GetObject("picSupportBase_Existing.Image"), System.Drawing.Image)
        Me.picSupportBase_Existing.Location = New System.Drawing.Point(296, 312)
        Me.picSupportBase_Existing.Name = "picSupportBase_Existing"
        Me.picSupportBase_Existing.Size = New System.Drawing.Size(16, 14)
        Me.picSupportBase_Existing.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSupportBase_Existing.TabIndex = 37
        Me.picSupportBase_Existing.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSupportBase_Existing, "Access SupportBase.NET")
        '
        'cmdOptions
        '
        Me.cmdOptions.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOptions.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOptions.Location = New System.Drawing.Point(160, 304)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOptions.Size = New System.Drawing.Size(65, 25)
        Me.cmdOptions.TabIndex = 7
        Me.cmdOptions.Text = "Options"
        '
        'cmdHelp
        '
        Me.cmdHelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(232, 303)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(56, 25)
        Me.cmdHelp.TabIndex = 6
        Me.cmdHelp.Text = "Help"
        '
        'cmdFinish
        '
        Me.cmdFinish.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdFinish.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinish.Enabled = False
        Me.cmdFinish.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinish.Location = New System.Drawing.Point(431, 303)
        Me.cmdFinish.Name = "cmdFinish"
        Me.cmdFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinish.Size = New System.Drawing.Size(81, 25)
        Me.cmdFinish.TabIndex = 9
        Me.cmdFinish.Text = "&Finish"
        Me.cmdFinish.Visible = False
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Enabled = False
        Me.cmdBack.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(343, 303)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(81, 25)
        Me.cmdBack.TabIndex = 5
        Me.cmdBack.Text = "<< &Back"
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(431, 303)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(81, 25)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Text = "&Next >>"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(527, 303)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(57, 25)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "Cancel"
        '
        'imlInstalled
        '
        Me.imlInstalled.Enabled = True
        Me.imlInstalled.Location = New System.Drawing.Point(176, 248)
        Me.imlInstalled.Name = "imlInstalled"
        Me.imlInstalled.OcxState = CType(resources.GetObject("imlInstalled.OcxState"), System.Windows.Forms.AxHost.State)
        Me.imlInstalled.Size = New System.Drawing.Size(38, 38)
        Me.imlInstalled.TabIndex = 10
        '
        'fmeDiv
        '
        Me.fmeDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fmeDiv.BackColor = System.Drawing.SystemColors.Control
        Me.fmeDiv.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeDiv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fmeDiv.Location = New System.Drawing.Point(104, 299)
        Me.fmeDiv.Name = "fmeDiv"
        Me.fmeDiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeDiv.Size = New System.Drawing.Size(527, 2)
        Me.fmeDiv.TabIndex = 30
        Me.fmeDiv.TabStop = False
        '
        '_picSheet_3
        '
        Me._picSheet_3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_3.BackColor = System.Drawing.Color.White
        Me._picSheet_3.Controls.Add(Me.Splitter2)
        Me._picSheet_3.Controls.Add(Me.txtNew)
        Me._picSheet_3.Controls.Add(Me.txtOriginal)
        Me._picSheet_3.Controls.Add(Me.Panel5)
        Me._picSheet_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_3, CType(3, Short))
        Me._picSheet_3.Location = New System.Drawing.Point(152, 0)
        Me._picSheet_3.Name = "_picSheet_3"
        Me._picSheet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_3.Size = New System.Drawing.Size(479, 292)
        Me._picSheet_3.TabIndex = 34
        Me._picSheet_3.TabStop = True
        Me._picSheet_3.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 200)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(479, 1)
        Me.Splitter2.TabIndex = 34
        Me.Splitter2.TabStop = False
        '
        'txtNew
        '
        Me.txtNew.ContainingControl = Me
        Me.txtNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNew.Location = New System.Drawing.Point(0, 200)
        Me.txtNew.Name = "txtNew"
        Me.txtNew.OcxState = CType(resources.GetObject("txtNew.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtNew.Size = New System.Drawing.Size(479, 92)
        Me.txtNew.TabIndex = 33
        '
        'txtOriginal
        '
        Me.txtOriginal.ContainingControl = Me
        Me.txtOriginal.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtOriginal.Location = New System.Drawing.Point(0, 40)
        Me.txtOriginal.Name = "txtOriginal"
        Me.txtOriginal.OcxState = CType(resources.GetObject("txtOriginal.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtOriginal.Size = New System.Drawing.Size(479, 160)
        Me.txtOriginal.TabIndex = 32
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(479, 40)
        Me.Panel5.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(454, 32)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Select the section of the webpage you want to change in top box, then make the mo" & _
            "dification for that section in the bottom box."
        '
        '_picSheet_4
        '
        Me._picSheet_4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_4.BackColor = System.Drawing.Color.White
        Me._picSheet_4.Controls.Add(Me.Label9)
        Me._picSheet_4.Controls.Add(Me.Label8)
        Me._picSheet_4.Controls.Add(Me.Label7)
        Me._picSheet_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_4, CType(4, Short))
        Me._picSheet_4.Location = New System.Drawing.Point(152, 0)
        Me._picSheet_4.Name = "_picSheet_4"
        Me._picSheet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_4.Size = New System.Drawing.Size(479, 292)
        Me._picSheet_4.TabIndex = 35
        Me._picSheet_4.TabStop = True
        Me._picSheet_4.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Brown
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(244, 22)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Ready to Update your Website"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(465, 48)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "ChangeSite has now collected sufficient information to update your website with t" & _
            "he new information. It is strongly recommended that you make a backup of all the " & _
            "webpages you are about to change before you continue."
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(8, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 18)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Click &Next to begin."
        '
        '_picSheet_5
        '
        Me._picSheet_5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_5.BackColor = System.Drawing.Color.White
        Me._picSheet_5.Controls.Add(Me.prgCompleted)
        Me._picSheet_5.Controls.Add(Me.lstReport)
        Me._picSheet_5.Controls.Add(Me.Label13)
        Me._picSheet_5.Controls.Add(Me.lblCompleting)
        Me._picSheet_5.Controls.Add(Me.Label12)
        Me._picSheet_5.Controls.Add(Me.lblInformation)
        Me._picSheet_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_5, CType(5, Short))
        Me._picSheet_5.Location = New System.Drawing.Point(152, 0)
        Me._picSheet_5.Name = "_picSheet_5"
        Me._picSheet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_5.Size = New System.Drawing.Size(479, 292)
        Me._picSheet_5.TabIndex = 36
        Me._picSheet_5.TabStop = True
        Me._picSheet_5.Visible = False
        '
        'prgCompleted
        '
        Me.prgCompleted.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgCompleted.ContainingControl = Me
        Me.prgCompleted.Location = New System.Drawing.Point(8, 48)
        Me.prgCompleted.Name = "prgCompleted"
        Me.prgCompleted.OcxState = CType(resources.GetObject("prgCompleted.OcxState"), System.Windows.Forms.AxHost.State)
        Me.prgCompleted.Size = New System.Drawing.Size(463, 17)
        Me.prgCompleted.TabIndex = 26
        '
        'lstReport
        '
        Me.lstReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstReport.ContainingControl = Me
        Me.lstReport.Location = New System.Drawing.Point(8, 96)
        Me.lstReport.Name = "lstReport"
        Me.lstReport.OcxState = CType(resources.GetObject("lstReport.OcxState"), System.Windows.Forms.AxHost.State)
        Me.lstReport.Size = New System.Drawing.Size(463, 164)
        Me.lstReport.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(124, 18)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Modification Report:"
        '
        'lblCompleting
        '
        Me.lblCompleting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCompleting.AutoSize = True
        Me.lblCompleting.BackColor = System.Drawing.Color.Transparent
        Me.lblCompleting.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompleting.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompleting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompleting.Location = New System.Drawing.Point(8, 32)
        Me.lblCompleting.Name = "lblCompleting"
        Me.lblCompleting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompleting.Size = New System.Drawing.Size(69, 16)
        Me.lblCompleting.TabIndex = 25
        Me.lblCompleting.Text = "Please wait..."
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(8, 267)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(345, 18)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Thank you for using ChangeSite. To exit, click Finish."
        '
        'lblInformation
        '
        Me.lblInformation.AutoSize = True
        Me.lblInformation.BackColor = System.Drawing.Color.Transparent
        Me.lblInformation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInformation.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformation.ForeColor = System.Drawing.Color.Brown
        Me.lblInformation.Location = New System.Drawing.Point(8, 8)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInformation.Size = New System.Drawing.Size(331, 22)
        Me.lblInformation.TabIndex = 24
        Me.lblInformation.Text = "Applying your modification. Please wait..."
        '
        '_picSheet_0
        '
        Me._picSheet_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_0.BackColor = System.Drawing.Color.White
        Me._picSheet_0.Controls.Add(Me.Label16)
        Me._picSheet_0.Controls.Add(Me.Label15)
        Me._picSheet_0.Controls.Add(Me.Label11)
        Me._picSheet_0.Controls.Add(Me.lblVersion)
        Me._picSheet_0.Controls.Add(Me.Image2)
        Me._picSheet_0.Controls.Add(Me.Label4)
        Me._picSheet_0.Controls.Add(Me.Label2)
        Me._picSheet_0.Controls.Add(Me.Label5)
        Me._picSheet_0.Controls.Add(Me.picSupportBaseInfo)
        Me._picSheet_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_0, CType(0, Short))
        Me._picSheet_0.Location = New System.Drawing.Point(153, 0)
        Me._picSheet_0.Name = "_picSheet_0"
        Me._picSheet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_0.Size = New System.Drawing.Size(479, 296)
        Me._picSheet_0.TabIndex = 1
        Me._picSheet_0.TabStop = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(344, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 16)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "brought to you by:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(8, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(253, 16)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "The fast way to make website-wide modifications."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Brown
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(194, 22)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "Welcome to ChangeSite"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(8, 48)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(106, 14)
        Me.lblVersion.TabIndex = 62
        Me.lblVersion.Text = "Product Release Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(280, 0)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(267, 71)
        Me.Image2.TabIndex = 0
        Me.Image2.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(264, 104)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ChangeSite makes it easy for you to perform automated website-wide updates and de" & _
            "sign modifications. You make a change to a single page, and ChangeSite applies th" & _
            "at same modification throughout your website!"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(464, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "This easy-to-use wizard will make changes to your HTML website based upon informat" & _
            "ion you provide."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(8, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(173, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Please click &Next to begin."
        '
        'picSupportBaseInfo
        '
        Me.picSupportBaseInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSupportBaseInfo.Image = CType(resources.GetObject("picSupportBaseInfo.Image"), System.Drawing.Image)
        Me.picSupportBaseInfo.Location = New System.Drawing.Point(288, 80)
        Me.picSupportBaseInfo.Name = "picSupportBaseInfo"
        Me.picSupportBaseInfo.Size = New System.Drawing.Size(104, 112)
        Me.picSupportBaseInfo.TabIndex = 66
        Me.picSupportBaseInfo.TabStop = False
        '
        '_picSheet_1
        '
        Me._picSheet_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_1.BackColor = System.Drawing.Color.White
        Me._picSheet_1.Controls.Add(Me.Panel4)
        Me._picSheet_1.Controls.Add(Me.Splitter1)
        Me._picSheet_1.Controls.Add(Me.Panel3)
        Me._picSheet_1.Controls.Add(Me.Panel2)
        Me._picSheet_1.Controls.Add(Me.Panel1)
        Me._picSheet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_1, CType(1, Short))
        Me._picSheet_1.Location = New System.Drawing.Point(152, 0)
        Me._picSheet_1.Name = "_picSheet_1"
        Me._picSheet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_1.Size = New System.Drawing.Size(479, 292)
        Me._picSheet_1.TabIndex = 31
        Me._picSheet_1.TabStop = True
        Me._picSheet_1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.filSiteFiles)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(195, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(284, 220)
        Me.Panel4.TabIndex = 37
        '
        'filSiteFiles
        '
        Me.filSiteFiles.BackColor = System.Drawing.SystemColors.Window
        Me.filSiteFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.filSiteFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.filSiteFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filSiteFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.filSiteFiles.Location = New System.Drawing.Point(0, 0)
        Me.filSiteFiles.Name = "filSiteFiles"
        Me.filSiteFiles.Pattern = "*.htm; *.html"
        Me.filSiteFiles.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.filSiteFiles.Size = New System.Drawing.Size(284, 214)
        Me.filSiteFiles.TabIndex = 14
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(192, 40)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 220)
        Me.Splitter1.TabIndex = 36
        Me.Splitter1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dirDirectory)
        Me.Panel3.Controls.Add(Me.drvDrive)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(192, 220)
        Me.Panel3.TabIndex = 35
        '
        'dirDirectory
        '
        Me.dirDirectory.BackColor = System.Drawing.SystemColors.Window
        Me.dirDirectory.Cursor = System.Windows.Forms.Cursors.Default
        Me.dirDirectory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dirDirectory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dirDirectory.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dirDirectory.IntegralHeight = False
        Me.dirDirectory.Location = New System.Drawing.Point(0, 21)
        Me.dirDirectory.Name = "dirDirectory"
        Me.dirDirectory.Size = New System.Drawing.Size(192, 199)
        Me.dirDirectory.TabIndex = 14
        '
        'drvDrive
        '
        Me.drvDrive.BackColor = System.Drawing.SystemColors.Window
        Me.drvDrive.Cursor = System.Windows.Forms.Cursors.Default
        Me.drvDrive.Dock = System.Windows.Forms.DockStyle.Top
        Me.drvDrive.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drvDrive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drvDrive.Location = New System.Drawing.Point(0, 0)
        Me.drvDrive.Name = "drvDrive"
        Me.drvDrive.Size = New System.Drawing.Size(192, 21)
        Me.drvDrive.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lblProductName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 260)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(479, 32)
        Me.Panel2.TabIndex = 34
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Click &Next to continue."
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProductName.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblProductName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProductName.Location = New System.Drawing.Point(202, 0)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProductName.Size = New System.Drawing.Size(277, 16)
        Me.lblProductName.TabIndex = 15
        Me.lblProductName.Text = "Hold down the Ctrl or Shift keys to select multiple files."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblConnecting)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(479, 40)
        Me.Panel1.TabIndex = 33
        '
        'lblConnecting
        '
        Me.lblConnecting.BackColor = System.Drawing.Color.Transparent
        Me.lblConnecting.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConnecting.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConnecting.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnecting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConnecting.Location = New System.Drawing.Point(0, 0)
        Me.lblConnecting.Name = "lblConnecting"
        Me.lblConnecting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConnecting.Size = New System.Drawing.Size(479, 32)
        Me.lblConnecting.TabIndex = 11
        Me.lblConnecting.Text = "Choose the HTML documents that you want to change in your website."
        '
        '_picSheet_2
        '
        Me._picSheet_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._picSheet_2.BackColor = System.Drawing.Color.White
        Me._picSheet_2.Controls.Add(Me.lstReference)
        Me._picSheet_2.Controls.Add(Me.Label1)
        Me._picSheet_2.Controls.Add(Me.Label3)
        Me._picSheet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picSheet_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picSheet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSheet.SetIndex(Me._picSheet_2, CType(2, Short))
        Me._picSheet_2.Location = New System.Drawing.Point(153, 0)
        Me._picSheet_2.Name = "_picSheet_2"
        Me._picSheet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picSheet_2.Size = New System.Drawing.Size(479, 296)
        Me._picSheet_2.TabIndex = 33
        Me._picSheet_2.TabStop = True
        Me._picSheet_2.Visible = False
        '
        'lstReference
        '
        Me.lstReference.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstReference.BackColor = System.Drawing.SystemColors.Window
        Me.lstReference.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstReference.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReference.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstReference.ItemHeight = 14
        Me.lstReference.Location = New System.Drawing.Point(8, 64)
        Me.lstReference.Name = "lstReference"
        Me.lstReference.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstReference.Size = New System.Drawing.Size(463, 172)
        Me.lstReference.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(8, 271)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(149, 18)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Click &Next to continue."
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(465, 56)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "You will now need to select a reference file. You will make your initial design m" & _
            "odification to this file. ChangeSite Express will then apply this modification t" & _
            "hroughout your entire website."
        '
        'hlpMain
        '
        Me.hlpMain.HelpNamespace = "CSE Help.chm"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.Color.White
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.Image5)
        Me.Picture2.Controls.Add(Me.Label14)
        Me.Picture2.Controls.Add(Me.Line1)
        Me.Picture2.Controls.Add(Me.lblTip)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(6, 192)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(145, 137)
        Me.Picture2.TabIndex = 39
        Me.Picture2.TabStop = True
        '
        'Image5
        '
        Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
        Me.Image5.Location = New System.Drawing.Point(8, 0)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(32, 32)
        Me.Image5.TabIndex = 0
        Me.Image5.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(40, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "User's Tip"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(40, 24)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(96, 1)
        Me.Line1.TabIndex = 41
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTip.Location = New System.Drawing.Point(2, 32)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTip.Size = New System.Drawing.Size(133, 89)
        Me.lblTip.TabIndex = 39
        '
        'Picture1
        '
        Me.Picture1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Picture1.BackColor = System.Drawing.Color.Black
        Me.Picture1.Controls.Add(Me.Picture2)
        Me.Picture1.Controls.Add(Me.PictureBox1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(-5, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(153, 372)
        Me.Picture1.TabIndex = 29
        Me.Picture1.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 336)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(632, 334)
        Me.Controls.Add(Me.picSupportBase_Existing)
        Me.Controls.Add(Me.cmdOptions)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.imlInstalled)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fmeDiv)
        Me.Controls.Add(Me.cmdFinish)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me._picSheet_0)
        Me.Controls.Add(Me._picSheet_1)
        Me.Controls.Add(Me._picSheet_2)
        Me.Controls.Add(Me._picSheet_3)
        Me.Controls.Add(Me._picSheet_4)
        Me.Controls.Add(Me._picSheet_5)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(560, 323)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChangeSite 2.5: Site-Wide Modifications"
        CType(Me.imlInstalled, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picSheet_3.ResumeLayout(False)
        CType(Me.txtNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me._picSheet_4.ResumeLayout(False)
        Me._picSheet_5.ResumeLayout(False)
        CType(Me.prgCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me._picSheet_0.ResumeLayout(False)
        Me._picSheet_1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me._picSheet_2.ResumeLayout(False)
        CType(Me.picSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture2.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region 
End Class
