' Stand-in for the Windows Scripting run-time (COM "Scripting.FileSystemObject"), which does not exist
' off Windows. Only the members the program calls are here; each does the real file work through
' System.IO. Paths written with backslashes are turned into this system's separator.
Imports System.IO

Namespace Global.Scripting

    Public Class FileSystemObject
        Friend Shared Function Native(ByVal path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        Public Function GetFolder(ByVal path As String) As Folder
            If Not Directory.Exists(Native(path)) Then Throw New DirectoryNotFoundException(path)
            Return New Folder(Native(path))
        End Function

        Public Function GetFile(ByVal path As String) As File
            If Not IO.File.Exists(Native(path)) Then Throw New FileNotFoundException(path)
            Return New File(Native(path))
        End Function

        Public Function FolderExists(ByVal path As String) As Boolean
            Return Directory.Exists(Native(path))
        End Function

        Public Function CreateFolder(ByVal path As String) As Folder
            If Directory.Exists(Native(path)) Then Throw New IOException("文件已存在: " & path)
            Directory.CreateDirectory(Native(path))
            Return New Folder(Native(path))
        End Function

        Public Sub DeleteFile(ByVal path As String, Optional ByVal force As Boolean = False)
            If Not IO.File.Exists(Native(path)) Then Throw New FileNotFoundException(path)
            IO.File.Delete(Native(path))
        End Sub

        Public Sub DeleteFolder(ByVal path As String, Optional ByVal force As Boolean = False)
            Directory.Delete(Native(path), True)
        End Sub

        Public Sub CreateTextFile(ByVal path As String, Optional ByVal overwrite As Boolean = True)
            IO.File.WriteAllText(Native(path), "")
        End Sub
    End Class

    Public Class Folder
        Private _path As String
        Friend Sub New(ByVal path As String)
            _path = path
        End Sub
        ''' <summary>Setting the name renames the folder in place.</summary>
        Public Property Name() As String
            Get
                Return IO.Path.GetFileName(_path)
            End Get
            Set(ByVal value As String)
                Dim target As String = IO.Path.Combine(IO.Path.GetDirectoryName(_path), value)
                Directory.Move(_path, target)
                _path = target
            End Set
        End Property
    End Class

    Public Class File
        Private _path As String
        Friend Sub New(ByVal path As String)
            _path = path
        End Sub
        ''' <summary>Setting the name renames the file in place.</summary>
        Public Property Name() As String
            Get
                Return IO.Path.GetFileName(_path)
            End Get
            Set(ByVal value As String)
                Dim target As String = IO.Path.Combine(IO.Path.GetDirectoryName(_path), value)
                IO.File.Move(_path, target)
                _path = target
            End Set
        End Property
    End Class

    ''' <summary>Declared by Mod_File; no member of it is called.</summary>
    Public Class Folders
    End Class

    ''' <summary>Declared by Mod_File; no member of it is called.</summary>
    Public Class Files
    End Class

End Namespace
