' Stand-in for the Windows shell's COM library Shell32 (Shell, Folder, FolderItems), which this
' machine lacks: only the members Decompression calls. CopyHere unpacks a zip folder's items
' for real with System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace Shell32

    Public Class Shell
        ' A folder or a zip file that exists; Nothing for a path that doesn't, as the shell does.
        Public Function [NameSpace](ByVal vDir As Object) As Folder
            Dim path As String = CStr(vDir)
            If Directory.Exists(path) OrElse File.Exists(path) Then Return New Folder(path)
            Return Nothing
        End Function
    End Class

    Public Class Folder
        Private ReadOnly path As String

        Friend Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Function Items() As FolderItems
            Return New FolderItems(path)
        End Function

        ' Copies the items of a zip folder into this folder; vOptions (progress, prompts) has no effect here.
        Public Sub CopyHere(ByVal vItem As Object, Optional ByVal vOptions As Object = Nothing)
            Using archive As ZipArchive = ZipFile.OpenRead(CType(vItem, FolderItems).Source)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim target As String = System.IO.Path.Combine(path, entry.FullName)
                    Directory.CreateDirectory(System.IO.Path.GetDirectoryName(target))
                    If entry.Name <> "" Then entry.ExtractToFile(target, True)
                Next
            End Using
        End Sub
    End Class

    Public Class FolderItems
        Friend ReadOnly Source As String

        Friend Sub New(ByVal source As String)
            Me.Source = source
        End Sub
    End Class
End Namespace
