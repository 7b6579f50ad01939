' Stand-in for the Windows Script Host's file system objects (IWshRuntimeLibrary), which need
' COM: the members the program calls, doing the work over System.IO.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class FileSystemObjectClass

        Public Function GetFolder(path As String) As Folder
            Return New Folder(New DirectoryInfo(path))
        End Function

        Public Function GetFile(path As String) As File
            Return New File(New FileInfo(path))
        End Function

        Public Function GetDrive(name As String) As Drive
            Return New Drive(New DriveInfo(name))
        End Function

    End Class

    Public Class FileSystemObject
        Inherits FileSystemObjectClass
    End Class

    Public Class Folder

        Private ReadOnly _info As DirectoryInfo

        Friend Sub New(info As DirectoryInfo)
            _info = info
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _info.Name
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return _info.FullName
            End Get
        End Property

        Public ReadOnly Property ParentFolder As Folder
            Get
                If _info.Parent Is Nothing Then Return Nothing
                Return New Folder(_info.Parent)
            End Get
        End Property

        Public ReadOnly Property Type As String
            Get
                Return "File folder"
            End Get
        End Property

        Public ReadOnly Property DateCreated As Date
            Get
                Return _info.CreationTime
            End Get
        End Property

        Public ReadOnly Property DateLastModified As Date
            Get
                Return _info.LastWriteTime
            End Get
        End Property

        ''' <summary>
        ''' The size of every file in the whole tree below the folder.
        ''' </summary>
        Public ReadOnly Property Size As Long
            Get
                Return _info.GetFiles("*", SearchOption.AllDirectories).Sum(Function(f) f.Length)
            End Get
        End Property

    End Class

    Public Class File

        Private ReadOnly _info As FileInfo

        Friend Sub New(info As FileInfo)
            _info = info
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _info.Name
            End Get
        End Property

        Public ReadOnly Property ParentFolder As Folder
            Get
                Return New Folder(_info.Directory)
            End Get
        End Property

        ''' <summary>
        ''' The type as the shell names a type it has no description for, such as "TXT File".
        ''' </summary>
        Public ReadOnly Property Type As String
            Get
                If _info.Extension.Length < 2 Then Return "File"
                Return _info.Extension.Substring(1).ToUpper & " File"
            End Get
        End Property

        Public ReadOnly Property DateCreated As Date
            Get
                Return _info.CreationTime
            End Get
        End Property

        Public ReadOnly Property DateLastModified As Date
            Get
                Return _info.LastWriteTime
            End Get
        End Property

    End Class

    Public Class Drive

        Private ReadOnly _info As DriveInfo

        Friend Sub New(info As DriveInfo)
            _info = info
        End Sub

        ''' <summary>
        ''' For a network drive, the share it is mounted from (the first field of its line in
        ''' /proc/mounts); empty for any other drive.
        ''' </summary>
        Public ReadOnly Property ShareName As String
            Get
                If _info.DriveType <> DriveType.Network OrElse Not IO.File.Exists("/proc/mounts") Then Return String.Empty
                For Each line As String In IO.File.ReadAllLines("/proc/mounts")
                    Dim fields() As String = line.Split(" "c)
                    If fields.Length > 1 AndAlso fields(1) = _info.RootDirectory.FullName.TrimEnd("/"c).PadRight(1, "/"c) Then Return fields(0)
                Next
                Return String.Empty
            End Get
        End Property

    End Class

End Namespace
