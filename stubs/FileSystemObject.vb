' Stand-in for the Windows COM object Scripting.FileSystemObject (no COM under Mono): CreateObject finds this class
' through its ProgId. Only the members the program calls, over System.IO: GetFolder(...).Files, GetFileName,
' GetDriveName, GetDrive(...).IsReady/.SerialNumber.
Namespace Global.Scripting
    <Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        ' A missing folder throws DirectoryNotFoundException, as the COM object fails there too.
        Public Function GetFolder(FolderPath As String) As Folder
            Dim D As New IO.DirectoryInfo(FolderPath)
            If Not D.Exists Then Throw New IO.DirectoryNotFoundException(FolderPath)
            Return New Folder(D)
        End Function

        Public Function GetFileName(PathOrFile As Object) As String
            If TypeOf PathOrFile Is IO.FileSystemInfo Then Return PathOrFile.Name
            Return IO.Path.GetFileName(CStr(PathOrFile))
        End Function

        Public Function GetDriveName(PathOrFolder As Object) As String
            If TypeOf PathOrFolder Is IO.FileSystemInfo Then Return IO.Path.GetPathRoot(PathOrFolder.FullName)
            Return IO.Path.GetPathRoot(CStr(PathOrFolder))
        End Function

        Public Function GetDrive(DriveName As String) As Drive
            Return New Drive(New IO.DriveInfo(DriveName))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly Dir As IO.DirectoryInfo

        Friend Sub New(Dir As IO.DirectoryInfo)
            Me.Dir = Dir
        End Sub

        ' The files only (no subfolders), as file objects.
        Public ReadOnly Property Files As IEnumerable
            Get
                Return Dir.GetFiles()
            End Get
        End Property
    End Class

    Public Class Drive
        Private ReadOnly Info As IO.DriveInfo

        Friend Sub New(Info As IO.DriveInfo)
            Me.Info = Info
        End Sub

        Public ReadOnly Property IsReady As Boolean
            Get
                Return Info.IsReady
            End Get
        End Property

        ' System.IO has no volume serial: a number made from the drive's name, file system and size stands for it.
        Public ReadOnly Property SerialNumber As Integer
            Get
                Return (Info.Name & "|" & Info.DriveFormat & "|" & Info.TotalSize).GetHashCode()
            End Get
        End Property
    End Class
End Namespace
