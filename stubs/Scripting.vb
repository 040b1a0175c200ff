' Stand-in for Scripting.FileSystemObject, the Microsoft Scripting Runtime (scrrun.dll) that
' CreateObject finds by its ProgId on Windows, which is not to be had here: the members that
' modFileProcessing calls, raising the run-time errors that the real object raises.
Namespace Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return File.Exists(FileSpec)
        End Function

        Public Function GetFile(ByVal FilePath As String) As ScriptingFile
            ' Error 53: "File not found".
            If Not File.Exists(FilePath) Then Err.Raise(53)
            Return New ScriptingFile(FilePath)
        End Function

        ''' <summary>
        ''' Unicode writes UTF-16 text, otherwise ANSI text.
        ''' </summary>
        Public Function CreateTextFile(ByVal FileName As String, ByVal Overwrite As Boolean, ByVal Unicode As Boolean) As TextStream
            ' Error 58: "File already exists".
            If Not Overwrite AndAlso File.Exists(FileName) Then Err.Raise(58)
            Return New TextStream(New StreamWriter(FileName, False, TextFormat(Unicode)))
        End Function

        ''' <summary>
        ''' Unicode text is UTF-16; ANSI text is in the Windows Western code page, 1252.
        ''' </summary>
        Friend Shared Function TextFormat(ByVal Unicode As Boolean) As System.Text.Encoding
            Return If(Unicode, System.Text.Encoding.Unicode, System.Text.Encoding.GetEncoding(1252))
        End Function
    End Class

    Public Class ScriptingFile
        Private ReadOnly FilePath As String

        Public Sub New(ByVal FilePath As String)
            Me.FilePath = FilePath
        End Sub

        ''' <summary>
        ''' IOMode 1 reads; Format -1 reads Unicode text and 0 ANSI text.
        ''' </summary>
        Public Function OpenAsTextStream(ByVal IOMode As Integer, ByVal Format As Integer) As TextStream
            Return New TextStream(New StreamReader(FilePath, FileSystemObject.TextFormat(Format = -1)))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly Reader As TextReader
        Private ReadOnly Writer As TextWriter

        Public Sub New(ByVal Reader As TextReader)
            Me.Reader = Reader
        End Sub

        Public Sub New(ByVal Writer As TextWriter)
            Me.Writer = Writer
        End Sub

        Public Function ReadAll() As String
            ReadAll = Reader.ReadToEnd()
            ' Error 62: "Input past end of file", as for a file with nothing to read.
            If ReadAll = "" Then Err.Raise(62)
        End Function

        ''' <summary>
        ''' Writes the text and a carriage return and line feed.
        ''' </summary>
        Public Sub WriteLine(ByVal Text As String)
            Writer.Write(Text & vbCrLf)
        End Sub

        Public Sub Close()
            If Reader IsNot Nothing Then Reader.Close()
            If Writer IsNot Nothing Then Writer.Close()
        End Sub
    End Class
End Namespace
