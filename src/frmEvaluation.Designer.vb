Partial Class frmEvaluation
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
    Public WithEvents lblUsesRemaining As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Public WithEvents txtSet1 As System.Windows.Forms.TextBox
    Public WithEvents txtSet2 As System.Windows.Forms.TextBox
    Public WithEvents txtSet3 As System.Windows.Forms.TextBox
    Public WithEvents txtSet4 As System.Windows.Forms.TextBox
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents cmdContinue As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents tmrExpired As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblUsesRemaining = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtSet1 = New System.Windows.Forms.TextBox()
        Me.txtSet2 = New System.Windows.Forms.TextBox()
        Me.txtSet3 = New System.Windows.Forms.TextBox()
        Me.txtSet4 = New System.Windows.Forms.TextBox()
        Me.cmdRegister = New System.Windows.Forms.Button()
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.tmrExpired = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblUsesRemaining
        '
        Me.lblUsesRemaining.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsesRemaining.Location = New System.Drawing.Point(16, 16)
        Me.lblUsesRemaining.Name = "lblUsesRemaining"
        Me.lblUsesRemaining.Size = New System.Drawing.Size(393, 40)
        Me.lblUsesRemaining.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "User Name:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(128, 68)
        Me.txtUserName.MaxLength = 255
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(281, 21)
        Me.txtUserName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Registration Code:"
        '
        'txtSet1
        '
        Me.txtSet1.Location = New System.Drawing.Point(128, 100)
        Me.txtSet1.MaxLength = 4
        Me.txtSet1.Name = "txtSet1"
        Me.txtSet1.Size = New System.Drawing.Size(65, 21)
        Me.txtSet1.TabIndex = 4
        '
        'txtSet2
        '
        Me.txtSet2.Location = New System.Drawing.Point(200, 100)
        Me.txtSet2.MaxLength = 4
        Me.txtSet2.Name = "txtSet2"
        Me.txtSet2.Size = New System.Drawing.Size(65, 21)
        Me.txtSet2.TabIndex = 5
        '
        'txtSet3
        '
        Me.txtSet3.Location = New System.Drawing.Point(272, 100)
        Me.txtSet3.MaxLength = 4
        Me.txtSet3.Name = "txtSet3"
        Me.txtSet3.Size = New System.Drawing.Size(65, 21)
        Me.txtSet3.TabIndex = 6
        '
        'txtSet4
        '
        Me.txtSet4.Location = New System.Drawing.Point(344, 100)
        Me.txtSet4.MaxLength = 4
        Me.txtSet4.Name = "txtSet4"
        Me.txtSet4.Size = New System.Drawing.Size(65, 21)
        Me.txtSet4.TabIndex = 7
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(152, 144)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(81, 25)
        Me.cmdRegister.TabIndex = 8
        Me.cmdRegister.Text = "&Register"
        '
        'cmdContinue
        '
        Me.cmdContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdContinue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.Location = New System.Drawing.Point(240, 144)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(81, 25)
        Me.cmdContinue.TabIndex = 9
        Me.cmdContinue.Text = "&Continue"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.No
        Me.cmdClose.Location = New System.Drawing.Point(328, 144)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(81, 25)
        Me.cmdClose.TabIndex = 10
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.Visible = False
        '
        'frmEvaluation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(425, 184)
        Me.Controls.Add(Me.lblUsesRemaining)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSet1)
        Me.Controls.Add(Me.txtSet2)
        Me.Controls.Add(Me.txtSet3)
        Me.Controls.Add(Me.txtSet4)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.cmdContinue)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvaluation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChangeSite 2.5: Evaluation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
