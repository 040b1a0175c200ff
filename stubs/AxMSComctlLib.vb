' Stand-in for AxMSComctlLib, the wrappers of the Microsoft Windows Common Controls ActiveX
' library (MSCOMCTL.OCX), which is not to be had here: the list view, progress bar and image
' list that ChangeSite uses, with the members it calls, on the Windows Forms controls.
Namespace AxMSComctlLib

    ''' <summary>
    ''' A report list whose rows show the file, its outcome and its reason.
    ''' </summary>
    Public Class AxListView
        Inherits ListView
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState() As AxHost.State
        Public Property ContainingControl() As ContainerControl
        Public ReadOnly ListItems As ListItems

        Public Sub New()
            View = View.Details
            FullRowSelect = True
            Columns.Add("File", 240)
            Columns.Add("Modified", 60)
            Columns.Add("Reason", 160)
            ListItems = New ListItems(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListItems
        Private ReadOnly Owner As ListView

        Public Sub New(ByVal Owner As ListView)
            Me.Owner = Owner
        End Sub

        Public Sub Clear()
            Owner.Items.Clear()
        End Sub

        Public Function Add(Optional ByVal Index As Object = Nothing, Optional ByVal Key As Object = Nothing, Optional ByVal Text As Object = Nothing) As ListItem
            ' Index is one-based; without it the row goes last.
            Return New ListItem(Owner.Items.Insert(If(Index Is Nothing, Owner.Items.Count, CInt(Index) - 1), CStr(Key), CStr(Text), -1))
        End Function
    End Class

    Public Class ListItem
        Private ReadOnly Item As ListViewItem

        Public Sub New(ByVal Item As ListViewItem)
            Me.Item = Item
        End Sub

        ''' <summary>
        ''' The text of column Index + 1 of the row.
        ''' </summary>
        Public WriteOnly Property SubItems(ByVal Index As Integer) As String
            Set(ByVal Value As String)
                Do While Item.SubItems.Count <= Index
                    Item.SubItems.Add("")
                Loop
                Item.SubItems(Index).Text = Value
            End Set
        End Property

        ''' <summary>
        ''' The one-based picture of the row in the small image list.
        ''' </summary>
        Public WriteOnly Property SmallIcon() As Object
            Set(ByVal Value As Object)
                Item.ImageIndex = CInt(Value) - 1
            End Set
        End Property
    End Class

    Public Class AxProgressBar
        Inherits ProgressBar
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState() As AxHost.State
        Public Property ContainingControl() As ContainerControl

        Public WriteOnly Property Max() As Integer
            Set(ByVal Value As Integer)
                Maximum = Value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Holds no pictures: the art is missing. It is not seen at run time.
    ''' </summary>
    Public Class AxImageList
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState() As AxHost.State

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
