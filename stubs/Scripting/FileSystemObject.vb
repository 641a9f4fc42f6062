' Stand-in for the COM object Scripting.FileSystemObject (Windows Script Runtime), made by
' CreateObject("Scripting.FileSystemObject"): with its TextStream and File, only the members the
' programs call. Text is read and written as UTF-8 (this system's encoding), or UTF-16 where
' CreateTextFile is asked for Unicode.
Option Strict On
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ProgId("Scripting.FileSystemObject")>
    Friend Class FileSystemObject

        ' IOMode 1 = ForReading, the only mode the programs open with.
        Public Function OpenTextFile(FileName As String, Optional IOMode As Integer = 1, Optional Create As Boolean = False, Optional Format As Integer = 0) As TextStream
            If IOMode <> 1 Then Throw New NotSupportedException("OpenTextFile: only ForReading (1)")
            Return New TextStream(New StreamReader(Chemin(FileName)))
        End Function

        Public Function CreateTextFile(FileName As String, Optional Overwrite As Boolean = True, Optional Unicode As Boolean = False) As TextStream
            FileName = Chemin(FileName)
            If Not Overwrite AndAlso File.Exists(FileName) Then Throw New IOException("File already exists: " & FileName)
            Return New TextStream(If(Unicode, New StreamWriter(FileName, False, Text.Encoding.Unicode), New StreamWriter(FileName, False)))
        End Function

        Public Function GetFile(FilePath As String) As FileObject
            FilePath = Chemin(FilePath)
            If Not File.Exists(FilePath) Then Throw New FileNotFoundException("File not found", FilePath)
            Return New FileObject(Path.GetFullPath(FilePath))
        End Function

        ' The real object takes "\" as a folder separator, as Windows does.
        Friend Shared Function Chemin(path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

    End Class

    ' The TextStream object: reads or writes a text file.
    Friend Class TextStream

        Private ReadOnly reader As TextReader
        Private ReadOnly writer As TextWriter

        Friend Sub New(reader As TextReader)
            Me.reader = reader
        End Sub

        Friend Sub New(writer As TextWriter)
            Me.writer = writer
        End Sub

        Public ReadOnly Property AtEndOfStream As Boolean
            Get
                Return reader.Peek() < 0
            End Get
        End Property

        ' Past the end of the file, raises an error as the real object does.
        Public Function ReadLine() As String
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then Throw New EndOfStreamException("Input past end of file")
            Return line
        End Function

        Public Sub Write(Text As String)
            writer.Write(Text)
        End Sub

        Public Sub Close()
            If reader IsNot Nothing Then reader.Close()
            If writer IsNot Nothing Then writer.Close()
        End Sub

    End Class

    ' The File object given by GetFile.
    Friend Class FileObject

        Private fullName As String

        Friend Sub New(fullName As String)
            Me.fullName = fullName
        End Sub

        Public Sub Copy(Destination As String, Optional OverWriteFiles As Boolean = True)
            File.Copy(fullName, FileSystemObject.Chemin(Destination), OverWriteFiles)
        End Sub

        Public Sub Move(Destination As String)
            Destination = FileSystemObject.Chemin(Destination)
            File.Move(fullName, Destination)
            fullName = Path.GetFullPath(Destination)
        End Sub

        Public Sub Delete(Optional Force As Boolean = False)
            File.Delete(fullName)
        End Sub

    End Class

End Namespace
