' Stand-in for Microsoft.VisualBasic.Compatibility.VB6, the Visual Basic 6 compatibility library
' that is not to be had here: the control array, drive, folder and file lists, and the helpers
' that ChangeSite calls, built on the Windows Forms controls that do the work.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    ''' <summary>
    ''' The panels of a control array, each under the index that SetIndex gives it.
    ''' </summary>
    Public Class PanelArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly Panels As New SortedList(Of Short, Panel)

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal Item As Panel, ByVal Index As Short)
            Panels(Index) = Item
        End Sub

        Public ReadOnly Property Item(ByVal Index As Short) As Panel
            Get
                Return Panels(Index)
            End Get
        End Property

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(Panels.Count)
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Lists this machine's drives; Drive chooses the drive that holds the path it is given.
    ''' </summary>
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Items.AddRange(Directory.GetLogicalDrives())
            Drive = Environment.CurrentDirectory
        End Sub

        Public Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
            Set(ByVal Value As String)
                Dim Index As Integer = Items.IndexOf(Path.GetPathRoot(Value))
                ' Error 68: "Device unavailable".
                If Index < 0 Then Err.Raise(68)
                SelectedIndex = Index
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows the chain of folders down to Path, then the subfolders of Path. Opening an entry
    ''' (double-click or Enter) makes it the Path; Change is raised whenever Path changes.
    ''' </summary>
    Public Class DirListBox
        Inherits ListBox

        Public Event Change As EventHandler
        Private CurrentPath As String
        Private ReadOnly Folders As New List(Of String)

        Public Sub New()
            Path = Environment.CurrentDirectory
        End Sub

        Public Property Path() As String
            Get
                Return CurrentPath
            End Get
            Set(ByVal Value As String)
                Value = IO.Path.GetFullPath(Value)
                If Value = CurrentPath Then Exit Property
                CurrentPath = Value
                Folders.Clear()
                Items.Clear()
                Dim Folder As String = Value
                Do While Folder IsNot Nothing
                    Folders.Insert(0, Folder)
                    Folder = IO.Path.GetDirectoryName(Folder)
                Loop
                Dim Depth As Integer = Folders.Count
                Try
                    Dim SubFolders As String() = Directory.GetDirectories(Value)
                    Array.Sort(SubFolders, StringComparer.OrdinalIgnoreCase)
                    Folders.AddRange(SubFolders)
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                    ' An unreadable folder shows no subfolders; the file list reports it.
                End Try
                For Index As Integer = 0 To Folders.Count - 1
                    Dim Name As String = IO.Path.GetFileName(Folders(Index))
                    If Name = "" Then Name = Folders(Index)
                    Items.Add(New String(" "c, 2 * Math.Min(Index, Depth)) & Name)
                Next
                SelectedIndex = Depth - 1
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            OpenSelected()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter Then OpenSelected()
        End Sub

        Private Sub OpenSelected()
            If SelectedIndex >= 0 Then Path = Folders(SelectedIndex)
        End Sub
    End Class

    ''' <summary>
    ''' Lists by name the files of Path that match any of the patterns in Pattern, split at ";".
    ''' </summary>
    Public Class FileListBox
        Inherits ListBox

        Private CurrentPath As String = Environment.CurrentDirectory
        Private CurrentPattern As String = "*.*"

        Public Sub New()
            List(CurrentPath, CurrentPattern)
        End Sub

        Public Property Path() As String
            Get
                Return CurrentPath
            End Get
            Set(ByVal Value As String)
                List(Value, CurrentPattern)
                CurrentPath = Value
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return CurrentPattern
            End Get
            Set(ByVal Value As String)
                List(CurrentPath, Value)
                CurrentPattern = Value
            End Set
        End Property

        Private Sub List(ByVal Folder As String, ByVal Patterns As String)
            Dim Names As New List(Of String)
            Try
                For Each FileName As String In Directory.GetFiles(Folder)
                    FileName = IO.Path.GetFileName(FileName)
                    For Each Mask As String In Patterns.Split(";"c)
                        If LCase(FileName) Like LCase(Trim(Mask)) Then
                            Names.Add(FileName)
                            Exit For
                        End If
                    Next
                Next
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                ' Error 68: "Device unavailable", which the callers' handlers test for.
                Err.Raise(68)
            End Try
            Names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.Clear()
            Items.AddRange(Names.ToArray())
        End Sub
    End Class

    Public Module Support
        ''' <summary>
        ''' Visual Basic 6's Format: in a date style "mm" is the month.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is Date Then Return CDate(Expression).ToString(Style.Replace("mm", "MM"))
            Return Strings.Format(Expression, Style)
        End Function

        Public Function GetItemString(ByVal List As ListBox, ByVal Index As Integer) As String
            Return List.GetItemText(List.Items(Index))
        End Function

        Public Sub ShowForm(ByVal Form As Form, ByVal Modal As FormShowConstants, ByVal OwnerForm As Form)
            If Modal = FormShowConstants.Modal Then
                Form.ShowDialog(OwnerForm)
            Else
                Form.Show(OwnerForm)
            End If
        End Sub
    End Module
End Namespace
