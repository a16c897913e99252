' Stand-in for Windows' shell COM library (Shell32), which has no COM here: only the members that
' the update calls, unpacking a .zip file with System.IO.Compression.

''' <summary>The shell object that CreateObject("Shell.Application") makes.</summary>
<Runtime.InteropServices.ProgId("Shell.Application")>
Public Class Shell

    ''' <summary>The folder, or the .zip file seen as a folder, at the path vDir.</summary>
    Public Function [NameSpace](vDir As Object) As Folder
        Return New Folder(CStr(vDir))
    End Function

End Class

Public Class Folder

    Friend ReadOnly Path As String

    Friend Sub New(path As String)
        Me.Path = path
    End Sub

    ''' <summary>The entries of the .zip file that this folder stands for, which CopyHere takes.</summary>
    Public Function Items() As Folder
        Return Me
    End Function

    ''' <summary>Unpacks the items into this folder; option 16 answers "Yes to all", so files that
    ''' are there already are overwritten.</summary>
    Public Sub CopyHere(vItem As Object, Optional vOptions As Object = 0)
        Using archive As ZipArchive = ZipFile.OpenRead(CType(vItem, Folder).Path)
            For Each entry As ZipArchiveEntry In archive.Entries
                Dim target As String = IO.Path.Combine(Path, entry.FullName)
                Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
                If entry.Name <> "" Then entry.ExtractToFile(target, (CInt(vOptions) And 16) <> 0)
            Next
        End Using
    End Sub

End Class
