' Stand-in for AxRichTextLib, the wrapper of the Microsoft Rich Textbox ActiveX control
' (RICHTX32.OCX), which is not to be had here: the members ChangeSite calls, on a RichTextBox.
Namespace AxRichTextLib

    Public Class AxRichTextBox
        Inherits RichTextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Event SelChange As EventHandler
        Public Event Change As EventHandler

        ' The control's saved state and its host form, as the designer sets them.
        Public Property OcxState() As AxHost.State
        Public Property ContainingControl() As ContainerControl

        ''' <summary>
        ''' Setting it leaves an insertion point there, as in Visual Basic 6.
        ''' </summary>
        Public Property SelStart() As Integer
            Get
                Return SelectionStart
            End Get
            Set(ByVal Value As Integer)
                [Select](Value, 0)
                CheckSelection()
            End Set
        End Property

        Public Property SelLength() As Integer
            Get
                Return SelectionLength
            End Get
            Set(ByVal Value As Integer)
                SelectionLength = Value
                CheckSelection()
            End Set
        End Property

        Public ReadOnly Property SelText() As String
            Get
                Return SelectedText
            End Get
        End Property

        ''' <summary>
        ''' The colour of the selection as an OLE colour integer.
        ''' </summary>
        Public WriteOnly Property SelColor() As Integer
            Set(ByVal Value As Integer)
                SelectionColor = ColorTranslator.FromOle(Value)
            End Set
        End Property

        Public WriteOnly Property SelBold() As Boolean
            Set(ByVal Value As Boolean)
                SetSelectionStyle(FontStyle.Bold, Value)
            End Set
        End Property

        Public WriteOnly Property SelUnderline() As Boolean
            Set(ByVal Value As Boolean)
                SetSelectionStyle(FontStyle.Underline, Value)
            End Set
        End Property

        Public ReadOnly Property Hwnd() As Integer
            Get
                Return Handle.ToInt32()
            End Get
        End Property

        Private Sub SetSelectionStyle(ByVal Style As FontStyle, ByVal Value As Boolean)
            ' A selection of mixed fonts has no SelectionFont; the control's font stands in.
            Dim Current As Font = If(SelectionFont, Font)
            SelectionFont = New Font(Current, If(Value, Current.Style Or Style, Current.Style And Not Style))
        End Sub

        ' SelChange is raised once the selection has moved: by the program, or when a mouse button
        ' or key is let go.
        Private LastStart As Integer
        Private LastLength As Integer

        Private Sub CheckSelection()
            If SelectionStart = LastStart AndAlso SelectionLength = LastLength Then Exit Sub
            LastStart = SelectionStart
            LastLength = SelectionLength
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            CheckSelection()
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            CheckSelection()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent Change(Me, e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
