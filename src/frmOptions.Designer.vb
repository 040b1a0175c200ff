Partial Class frmOptions
    Inherits System.Windows.Forms.Form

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
    Public WithEvents txtFilteringPattern As System.Windows.Forms.TextBox
    Public WithEvents chkRemExcess As System.Windows.Forms.CheckBox
    Public WithEvents chkShowLastDir As System.Windows.Forms.CheckBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.txtFilteringPattern = New System.Windows.Forms.TextBox()
        Me.chkRemExcess = New System.Windows.Forms.CheckBox()
        Me.chkShowLastDir = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUseColourCode = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtFilteringPattern
        '
        Me.txtFilteringPattern.AcceptsReturn = True
        Me.txtFilteringPattern.AutoSize = False
        Me.txtFilteringPattern.BackColor = System.Drawing.SystemColors.Window
        Me.txtFilteringPattern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFilteringPattern.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilteringPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFilteringPattern.Location = New System.Drawing.Point(120, 80)
        Me.txtFilteringPattern.MaxLength = 255
        Me.txtFilteringPattern.Name = "txtFilteringPattern"
        Me.txtFilteringPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFilteringPattern.Size = New System.Drawing.Size(305, 21)
        Me.txtFilteringPattern.TabIndex = 3
        Me.txtFilteringPattern.Text = ""
        '
        'chkRemExcess
        '
        Me.chkRemExcess.BackColor = System.Drawing.SystemColors.Control
        Me.chkRemExcess.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRemExcess.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemExcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemExcess.Location = New System.Drawing.Point(16, 32)
        Me.chkRemExcess.Name = "chkRemExcess"
        Me.chkRemExcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemExcess.Size = New System.Drawing.Size(177, 17)
        Me.chkRemExcess.TabIndex = 1
        Me.chkRemExcess.Text = "Remove excess end paragraphs"
        '
        'chkShowLastDir
        '
        Me.chkShowLastDir.BackColor = System.Drawing.SystemColors.Control
        Me.chkShowLastDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShowLastDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowLastDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowLastDir.Location = New System.Drawing.Point(16, 8)
        Me.chkShowLastDir.Name = "chkShowLastDir"
        Me.chkShowLastDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShowLastDir.Size = New System.Drawing.Size(185, 17)
        Me.chkShowLastDir.TabIndex = 0
        Me.chkShowLastDir.Text = "Return to last accessed directory"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(344, 112)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 16
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(256, 112)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 15
        Me.cmdOK.Text = "&OK"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "File Filtering Pattern:"
        '
        'chkUseColourCode
        '
        Me.chkUseColourCode.Location = New System.Drawing.Point(16, 56)
        Me.chkUseColourCode.Name = "chkUseColourCode"
        Me.chkUseColourCode.Size = New System.Drawing.Size(120, 16)
        Me.chkUseColourCode.TabIndex = 17
        Me.chkUseColourCode.Text = "Use Colour Coding"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(434, 144)
        Me.Controls.Add(Me.chkUseColourCode)
        Me.Controls.Add(Me.txtFilteringPattern)
        Me.Controls.Add(Me.chkRemExcess)
        Me.Controls.Add(Me.chkShowLastDir)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkUseColourCode As System.Windows.Forms.CheckBox
End Class
