' Stand-in for the Yandex Disk SDK and the service behind it. Its answers are computed from real
' files: the root is the folder named by YANDEX_DISK_ROOT, else YandexDisk beside the program; each
' account is a folder <login>/ with a one-line token file, disk/ (its files), trash/ and public.txt
' (the public keys of its shared items).
Imports System.IO

Namespace YandexDiskSDK
    Public Class ProxyConfig
        Public Property ProxyIP As String
        Public Property ProxyPort As String
        Public Property ProxyUsername As String
        Public Property ProxyPassword As String
        Public Property SetProxy As Boolean
    End Class

    Public Class ConnectionSettings
        Public Property CloseConnection As Boolean
        Public Property TimeOut As TimeSpan
        Public Property Proxy As ProxyConfig
    End Class

    Public Class YandexException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ReportStatus
        Public Property ProgressPercentage As Double
        Public Property BytesTransferred As Long
        Public Property TotalBytes As Long
        Public Property TextStatus As String
    End Class

    Public Class GetToken
        ''' <summary>The address where the user grants an access token that lasts a year.</summary>
        Public Shared Function OneYearToken(responseType As utilitiez.ResponseType, clientId As String) As String
            Return String.Format("https://oauth.yandex.com/authorize?response_type={0}&client_id={1}&force_confirm=yes", responseType, Uri.EscapeDataString(clientId))
        End Function
    End Class

    Namespace utilitiez
        Public Enum DestinationType
            disk
            app
        End Enum
        Public Enum Fields
            all
            items
            items__grouping
        End Enum
        Public Enum Sort
            _name
            _path
            _created
            _modified
            _size
        End Enum
        Public Enum ResponseType
            token
            code
        End Enum
        Public Enum yandexdisk_syncStatus
            success
            fail
            incomplete
        End Enum
    End Namespace

    ''' <summary>One item of the account as a flat listing gives it.</summary>
    Public Class Diskinfos
        Public Property name As String
        Public Property type As String
        Public Property path As String
        Public Property publicurl As String
    End Class

    Public Enum Mime_Type
        FOLDER
        FILE
    End Enum

    Public Class MimeInfo
        Public Property Description As String
        Public Property Base64Image As String
    End Class

    Namespace JSON
        Public Enum fileORfolder
            dir
            file
            oth
            Root
        End Enum

        Public Class JSON_Item
            Public Property Name As String
            Public Property Path As String
            Public Property Size As Long
            Public Property ModifiedDate As String
            Public Property CreatedDate As String
            Public Property fileORfolder As fileORfolder
            Public Property MimeType As String
            Public Property public_key As String
            Public Property PublicUrl As String
            Public Property PreviewUrl As String
            Public Property FileDirectUrl As String
            Public ReadOnly Property IsShared As Boolean
                Get
                    Return public_key IsNot Nothing
                End Get
            End Property
            ''' <summary>The kind as the service names it: dir or file.</summary>
            Public ReadOnly Property [type] As String
                Get
                    Return fileORfolder.ToString()
                End Get
            End Property
            ''' <summary>The size as text, such as 1.5 KB.</summary>
            Public ReadOnly Property sizeB As String
                Get
                    Return ISisFunctions.Bytes_To_KbMbGb.SetBytes(Size)
                End Get
            End Property
            Public Overrides Function ToString() As String
                Return String.Format("{{""name"":""{0}"",""path"":""{1}"",""type"":""{2}"",""size"":{3},""modified"":""{4}"",""public_key"":""{5}""}}", Name, Path, fileORfolder, Size, ModifiedDate, public_key)
            End Function
        End Class

        Public Class JSON_TreeArray(Of T)
            Implements IEnumerable(Of T)
            Public Property items As New List(Of T)

            Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
                Return items.GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return items.GetEnumerator()
            End Function
        End Class

        Public Class JSONFilesandFolders
            Public Property Entries As New JSON_TreeArray(Of JSON_Item)
            Public Property FoldersCount As Integer
            Public Property FilesCount As Integer
            Public Property HasMore As Boolean
            Public Property RootName As String
            Public Property RootPublicUrl As String
            Public Property RootFileDirectUrl As String
            Public Property owner As New JSON_User
            Public ReadOnly Property FoldersList As List(Of JSON_Item)
                Get
                    Return Entries.items.Where(Function(i) i.fileORfolder = fileORfolder.dir).ToList()
                End Get
            End Property
        End Class

        Public Class JSONLink
            Public Property JobID As String
        End Class

        Public Class JSONOperationStatus
            Public Property ResultStatus As utilitiez.yandexdisk_syncStatus
        End Class

        Public Class JSON_User
            Public Property login As String
            Public Property display_name As String
            Public Property uid As String
        End Class

        Public Class JSON_SystemFolders
            Public Property applications As String
        End Class

        Public Class JSON_UserInfo
            Public Property user As New JSON_User
            Public Property used_space As Long
            Public Property total_space As Long
            Public Property trash_size As Long
            Public Property max_file_size As Long
            Public Property is_paid As Boolean
            Public Property unlimited_autoupload_enabled As Boolean
            Public Property system_folders As New JSON_SystemFolders
        End Class
    End Namespace

    Public Interface IClient
        Function UserInfo() As Task(Of JSON.JSON_UserInfo)
        Function ListAllFilesAndFolders(Path As String, Fields As utilitiez.Fields, Limit As Integer, OffSet As Integer, PreviewCrop As Boolean, PreviewSize As String, Sort As utilitiez.Sort) As Task(Of JSON.JSONFilesandFolders)
        Function GetFileFolderMetadata(Path As String, PreviewCrop As Boolean, PreviewSize As String) As Task(Of JSON.JSONFilesandFolders)
        Function CreateNewFolder(Path As String, FolderName As String) As Task(Of Boolean)
        Function TrashFileFolder(Path As String) As Task(Of Boolean)
        Function RenameFileFolder(Path As String, NewName As String) As Task(Of Boolean)
        Function CopyFileFolder(Path As String, Destination As String, Overwrite As Boolean) As Task(Of Boolean)
        Function MoveFileFolder(Path As String, Destination As String, Overwrite As Boolean) As Task(Of Boolean)
        Function UploadFile(LocalFile As String, Path As String, Progress As IProgress(Of ReportStatus), Token As Threading.CancellationToken) As Task(Of Boolean)
        Function ListAllResources() As Task(Of List(Of Diskinfos))
        Function LatestUploadedFilesAsync(Limit As Integer, Progress As IProgress(Of ReportStatus)) As Task(Of JSON.JSON_TreeArray(Of JSON.JSON_Item))
        Function ListPublicLink(Url As String, Path As String, Sort As utilitiez.Sort, Limit As Integer, OffSet As Integer, PreviewCrop As Boolean, PreviewSize As String) As Task(Of JSON.JSONFilesandFolders)
        Function DownloadFile(Url As String, OutputFolder As String, FileName As String, Progress As IProgress(Of ReportStatus), Token As Threading.CancellationToken) As Task(Of Boolean)
        Function Publish(Path As String, Share As Boolean) As Task(Of Boolean)
        Function UploadRemoteFile(Url As String, Path As String, FileName As String, DisableRedirects As Boolean) As Task(Of JSON.JSONLink)
        Function CopyingMovingDeletingUrluploadingOperationStatus(JobID As String) As Task(Of JSON.JSONOperationStatus)
    End Interface

    Public Class YClient
        Implements IClient

        Private ReadOnly _token As String

        ''' <summary>
        ''' Destination and Settings are dropped here. Every path resolves under the account's disk/
        ''' folder, with no proxy and no timeout, whereas the SDK sends its requests with the given
        ''' proxy and timeout and can work in the application folder (app:/).
        ''' </summary>
        Public Sub New(AccessToken As String, Destination As utilitiez.DestinationType, Settings As ConnectionSettings)
            _token = If(AccessToken, String.Empty).Trim()
        End Sub

        Public Shared ReadOnly Property RootFolder As String
            Get
                Return If(Environment.GetEnvironmentVariable("YANDEX_DISK_ROOT"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "YandexDisk"))
            End Get
        End Property

        ''' <summary>The folder of the account that holds this token; any other token is refused.</summary>
        Protected Function Account() As DirectoryInfo
            Dim root As New DirectoryInfo(RootFolder)
            If root.Exists AndAlso _token <> String.Empty Then
                For Each acc In root.GetDirectories()
                    Dim tokenFile = Path.Combine(acc.FullName, "token")
                    If File.Exists(tokenFile) AndAlso File.ReadAllText(tokenFile).Trim() = _token Then Return acc
                Next
            End If
            Throw New YandexException("UnauthorizedError: Unauthorized")
        End Function

        Protected Function DiskFolder() As String
            Return Path.Combine(Account().FullName, "disk")
        End Function

        ''' <summary>The stored file or folder of a service path such as disk:/a/b or /a/b.</summary>
        Protected Function LocalPath(ServicePath As String) As String
            Dim relative = If(ServicePath, "/").Replace("disk:", "").Trim("/"c)
            Dim local = Path.GetFullPath(Path.Combine(DiskFolder(), relative.Replace("/"c, Path.DirectorySeparatorChar)))
            If Not local.StartsWith(DiskFolder()) Then Throw New YandexException("FieldValidationError: Error validating field ""path""")
            Return local
        End Function

        Protected Function ServicePath(local As String) As String
            Return "disk:/" & local.Substring(DiskFolder().Length).Replace(Path.DirectorySeparatorChar, "/"c).Trim("/"c)
        End Function

        Protected Function Existing(ServicePath As String) As FileSystemInfo
            Dim local = LocalPath(ServicePath)
            If Directory.Exists(local) Then Return New DirectoryInfo(local)
            If File.Exists(local) Then Return New FileInfo(local)
            Throw New YandexException("DiskNotFoundError: Resource not found.")
        End Function

        Protected Shared Function SizeOf(folder As String) As Long
            If Not Directory.Exists(folder) Then Return 0
            Return New DirectoryInfo(folder).GetFiles("*", SearchOption.AllDirectories).Sum(Function(f) f.Length)
        End Function

        ''' <summary>public.txt: one line a shared item, its key and its service path.</summary>
        Protected Function PublicKeys() As Dictionary(Of String, String)
            Dim file = Path.Combine(Account().FullName, "public.txt")
            Dim keys As New Dictionary(Of String, String)
            If IO.File.Exists(file) Then
                For Each line In IO.File.ReadAllLines(file).Where(Function(l) l.Contains(vbTab))
                    keys(line.Split(vbTab)(1)) = line.Split(vbTab)(0)
                Next
            End If
            Return keys
        End Function

        ''' <summary>
        ''' Here the link ends in the key itself, which is what lets ListPublicLink read the key
        ''' back from a link's last segment; on the service, the public key and the short public
        ''' link are different strings.
        ''' </summary>
        Protected Shared Function PublicUrlOf(key As String) As String
            Return If(key Is Nothing, Nothing, "https://yadi.sk/d/" & key)
        End Function

        Protected Function MakeItem(info As FileSystemInfo, keys As Dictionary(Of String, String)) As JSON.JSON_Item
            Dim item As New JSON.JSON_Item With {
                .Name = info.Name,
                .Path = ServicePath(info.FullName),
                .ModifiedDate = info.LastWriteTime.ToString("yyyy-MM-dd HH:mm:ss"),
                .CreatedDate = info.CreationTime.ToString("yyyy-MM-dd HH:mm:ss"),
                .fileORfolder = If(TypeOf info Is DirectoryInfo, JSON.fileORfolder.dir, JSON.fileORfolder.file)}
            If TypeOf info Is FileInfo Then
                item.Size = CType(info, FileInfo).Length
                item.MimeType = System.Web.MimeMapping.GetMimeMapping(info.Name)
                ' FileDirectUrl is a file: URI of the stored file, so only this machine can open
                ' it, while the service hands out an HTTPS download link.
                item.FileDirectUrl = New Uri(info.FullName).AbsoluteUri
                ' An image's preview is the image file itself at full size, and PreviewSize and
                ' PreviewCrop are ignored throughout, whereas the service gives a scaled thumbnail
                ' link shaped by those arguments.
                If item.MimeType.StartsWith("image/") Then item.PreviewUrl = item.FileDirectUrl
            End If
            If keys.ContainsKey(item.Path) Then
                item.public_key = keys(item.Path)
                item.PublicUrl = PublicUrlOf(item.public_key)
            End If
            Return item
        End Function

        Protected Shared Function SortKey(item As JSON.JSON_Item, Sort As utilitiez.Sort) As IComparable
            Select Case Sort
                Case utilitiez.Sort._path : Return item.Path
                Case utilitiez.Sort._created : Return item.CreatedDate
                Case utilitiez.Sort._modified : Return item.ModifiedDate
                Case utilitiez.Sort._size : Return item.Size
                Case Else : Return item.Name
            End Select
        End Function

        Public Function UserInfo() As Task(Of JSON.JSON_UserInfo) Implements IClient.UserInfo
            Return Task.Run(Function()
                                Dim acc = Account()
                                Dim name = acc.Name
                                ' These figures come from local folders, not the service.
                                ' total_space is the size of the whole drive that holds the
                                ' account, used_space counts only disk/ and trash_size only
                                ' trash/, and max_file_size and is_paid are fixed. The service
                                ' reports the account's own quota, plan and file size limit.
                                Dim info As New JSON.JSON_UserInfo With {
                                    .used_space = SizeOf(Path.Combine(acc.FullName, "disk")),
                                    .trash_size = SizeOf(Path.Combine(acc.FullName, "trash")),
                                    .total_space = New DriveInfo(Path.GetPathRoot(acc.FullName)).TotalSize,
                                    .max_file_size = 10737418240L,
                                    .is_paid = False}
                                info.user.login = name
                                info.user.display_name = name
                                ' uid is a hash of the folder name, not an id that the service
                                ' assigned. Starting from 17, each character c turns h into (h *
                                ' 31 + AscW(c)) Mod 1000000007: a login of a gives 17 * 31 + 97 =
                                ' 624, and ab gives 624 * 31 + 98 = 19442. Renaming the folder
                                ' changes the uid.
                                info.user.uid = CStr(name.Aggregate(17L, Function(h, c) (h * 31 + AscW(c)) Mod 1000000007L))
                                info.system_folders.applications = "disk:/Applications"
                                Return info
                            End Function)
        End Function

        ''' <summary>One page (Limit items from OffSet; Limit 0 for all) of a folder's items, sorted as asked.</summary>
        Public Function ListAllFilesAndFolders(Path As String, Fields As utilitiez.Fields, Limit As Integer, OffSet As Integer, PreviewCrop As Boolean, PreviewSize As String, Sort As utilitiez.Sort) As Task(Of JSON.JSONFilesandFolders) Implements IClient.ListAllFilesAndFolders
            Return Task.Run(Function()
                                Dim folder = TryCast(Existing(Path), DirectoryInfo)
                                If folder Is Nothing Then Throw New YandexException("DiskNotFoundError: Resource not found.")
                                Dim keys = PublicKeys()
                                ' Every item is built in full whatever Fields asks for, whereas
                                ' the service trims its answer to the requested fields.
                                Dim all = folder.GetFileSystemInfos().Select(Function(i) MakeItem(i, keys)).OrderBy(Function(i) SortKey(i, Sort)).ToList()
                                Dim page = all.Skip(OffSet).Take(If(Limit > 0, Limit, all.Count)).ToList()
                                Dim result As New JSON.JSONFilesandFolders With {
                                    .RootName = folder.Name,
                                    .FoldersCount = page.Where(Function(i) i.fileORfolder = JSON.fileORfolder.dir).Count(),
                                    .FilesCount = page.Where(Function(i) i.fileORfolder = JSON.fileORfolder.file).Count(),
                                    .HasMore = Limit > 0 AndAlso OffSet + Limit < all.Count}
                                result.Entries.items = page
                                Return result
                            End Function)
        End Function

        Public Function GetFileFolderMetadata(Path As String, PreviewCrop As Boolean, PreviewSize As String) As Task(Of JSON.JSONFilesandFolders) Implements IClient.GetFileFolderMetadata
            Return Task.Run(Function()
                                Dim item = MakeItem(Existing(Path), PublicKeys())
                                Dim result As New JSON.JSONFilesandFolders With {.RootName = item.Name, .RootPublicUrl = item.PublicUrl, .RootFileDirectUrl = item.FileDirectUrl}
                                result.Entries.items.Add(item)
                                Return result
                            End Function)
        End Function

        Protected Shared Function Clash(ServicePath As String) As YandexException
            Return New YandexException(String.Format("DiskResourceAlreadyExistsError: Resource ""{0}"" already exists.", ServicePath))
        End Function

        Public Function CreateNewFolder(Path As String, FolderName As String) As Task(Of Boolean) Implements IClient.CreateNewFolder
            Return Task.Run(Function()
                                Dim parent = Existing(Path)
                                Dim target = IO.Path.Combine(parent.FullName, FolderName)
                                If IO.Directory.Exists(target) OrElse IO.File.Exists(target) Then Throw Clash(ServicePath(target))
                                IO.Directory.CreateDirectory(target)
                                Return True
                            End Function)
        End Function

        ''' <summary>Moves the item into the account's trash/, under a new name where one is taken.</summary>
        Public Function TrashFileFolder(Path As String) As Task(Of Boolean) Implements IClient.TrashFileFolder
            Return Task.Run(Function()
                                Dim item = Existing(Path)
                                If item.FullName = DiskFolder() Then Throw New YandexException("FieldValidationError: The root folder can't be deleted.")
                                Dim trash = IO.Path.Combine(Account().FullName, "trash")
                                IO.Directory.CreateDirectory(trash)
                                Dim target = IO.Path.Combine(trash, item.Name)
                                If IO.Directory.Exists(target) OrElse IO.File.Exists(target) Then target &= "_" & Date.Now.Ticks
                                MoveItem(item, target)
                                Return True
                            End Function)
        End Function

        Protected Shared Sub MoveItem(item As FileSystemInfo, target As String)
            If TypeOf item Is DirectoryInfo Then IO.Directory.Move(item.FullName, target) Else IO.File.Move(item.FullName, target)
        End Sub

        Public Function RenameFileFolder(Path As String, NewName As String) As Task(Of Boolean) Implements IClient.RenameFileFolder
            Return Task.Run(Function()
                                Dim item = Existing(Path)
                                Dim target = IO.Path.Combine(IO.Path.GetDirectoryName(item.FullName.TrimEnd(IO.Path.DirectorySeparatorChar)), NewName)
                                If IO.Directory.Exists(target) OrElse IO.File.Exists(target) Then Throw Clash(ServicePath(target))
                                MoveItem(item, target)
                                Return True
                            End Function)
        End Function

        ''' <summary>Copies or moves the item at Path to the service path Destination, its new name included.</summary>
        Protected Function Transfer(Path As String, Destination As String, Overwrite As Boolean, Move As Boolean) As Task(Of Boolean)
            Return Task.Run(Function()
                                Dim item = Existing(Path)
                                Dim target = LocalPath(Destination)
                                If Not IO.Directory.Exists(IO.Path.GetDirectoryName(target)) Then Throw New YandexException("DiskPathDoesntExistsError: Specified path doesn't exist.")
                                If (target & IO.Path.DirectorySeparatorChar).StartsWith(item.FullName & IO.Path.DirectorySeparatorChar) Then Throw New YandexException("DiskResourceLockedError: The resource can't be put inside itself.")
                                If IO.Directory.Exists(target) OrElse IO.File.Exists(target) Then
                                    If Not Overwrite Then Throw Clash(ServicePath(target))
                                    If IO.Directory.Exists(target) Then IO.Directory.Delete(target, True) Else IO.File.Delete(target)
                                End If
                                If Move Then MoveItem(item, target) Else CopyItem(item, target)
                                Return True
                            End Function)
        End Function

        Protected Shared Sub CopyItem(item As FileSystemInfo, target As String)
            If TypeOf item Is FileInfo Then
                IO.File.Copy(item.FullName, target)
                Return
            End If
            IO.Directory.CreateDirectory(target)
            For Each child In CType(item, DirectoryInfo).GetFileSystemInfos()
                CopyItem(child, IO.Path.Combine(target, child.Name))
            Next
        End Sub

        Public Function CopyFileFolder(Path As String, Destination As String, Overwrite As Boolean) As Task(Of Boolean) Implements IClient.CopyFileFolder
            Return Transfer(Path, Destination, Overwrite, False)
        End Function

        Public Function MoveFileFolder(Path As String, Destination As String, Overwrite As Boolean) As Task(Of Boolean) Implements IClient.MoveFileFolder
            Return Transfer(Path, Destination, Overwrite, True)
        End Function

        ''' <summary>Copies Source to Target in blocks, reporting each block and stopping when Token is cancelled.</summary>
        Protected Shared Sub CopyStream(Source As Stream, Target As Stream, Total As Long, Progress As IProgress(Of ReportStatus), Token As Threading.CancellationToken)
            Dim buffer(65535) As Byte, done = 0L
            Dim read = Source.Read(buffer, 0, buffer.Length)
            While read > 0
                Token.ThrowIfCancellationRequested()
                Target.Write(buffer, 0, read)
                done += read
                Progress?.Report(New ReportStatus With {.BytesTransferred = done, .TotalBytes = Total, .ProgressPercentage = If(Total > 0, done * 100.0 / Total, 100)})
                read = Source.Read(buffer, 0, buffer.Length)
            End While
        End Sub

        ''' <summary>
        ''' Uploads the local file into the folder Path under its own name; the item shows only once
        ''' all of it has arrived, so a cancelled upload leaves nothing.
        ''' </summary>
        Public Function UploadFile(LocalFile As String, Path As String, Progress As IProgress(Of ReportStatus), Token As Threading.CancellationToken) As Task(Of Boolean) Implements IClient.UploadFile
            Return Task.Run(Function()
                                Dim folder = TryCast(Existing(Path), DirectoryInfo)
                                If folder Is Nothing Then Throw New YandexException("DiskNotFoundError: Resource not found.")
                                Dim target = IO.Path.Combine(folder.FullName, IO.Path.GetFileName(LocalFile))
                                Dim incoming = IO.Path.Combine(Account().FullName, "upload-" & Guid.NewGuid().ToString("N"))
                                Try
                                    Using source = File.OpenRead(LocalFile), sink = File.Create(incoming)
                                        CopyStream(source, sink, source.Length, Progress, Token)
                                    End Using
                                    If File.Exists(target) Then File.Delete(target)
                                    File.Move(incoming, target)
                                Finally
                                    File.Delete(incoming)
                                End Try
                                Return True
                            End Function)
        End Function

        ''' <summary>Downloads the file at Url (a direct link) into OutputFolder as FileName; a cancelled download leaves nothing.</summary>
        Public Function DownloadFile(Url As String, OutputFolder As String, FileName As String, Progress As IProgress(Of ReportStatus), Token As Threading.CancellationToken) As Task(Of Boolean) Implements IClient.DownloadFile
            Return Task.Run(Function()
                                Dim target = IO.Path.Combine(OutputFolder, FileName)
                                Try
                                    Dim request = Net.WebRequest.Create(Url)
                                    Using response = request.GetResponse(), source = response.GetResponseStream(), sink = File.Create(target)
                                        CopyStream(source, sink, response.ContentLength, Progress, Token)
                                    End Using
                                Catch ex As OperationCanceledException
                                    File.Delete(target)
                                    Throw
                                Catch ex As Net.WebException
                                    Throw New YandexException("DownloadError: " & ex.Message)
                                End Try
                                Return True
                            End Function)
        End Function

        ''' <summary>Every item of the account, its public link where it has one.</summary>
        Public Function ListAllResources() As Task(Of List(Of Diskinfos)) Implements IClient.ListAllResources
            Return Task.Run(Function()
                                Dim keys = PublicKeys()
                                Return New DirectoryInfo(DiskFolder()).GetFileSystemInfos("*", SearchOption.AllDirectories).Select(Function(i) MakeItem(i, keys)).Select(Function(i) New Diskinfos With {.name = i.Name, .type = i.type, .path = i.Path, .publicurl = i.PublicUrl}).ToList()
                            End Function)
        End Function

        ''' <summary>The account's newest files, Limit of them, newest first.</summary>
        Public Function LatestUploadedFilesAsync(Limit As Integer, Progress As IProgress(Of ReportStatus)) As Task(Of JSON.JSON_TreeArray(Of JSON.JSON_Item)) Implements IClient.LatestUploadedFilesAsync
            Return Task.Run(Function()
                                Dim keys = PublicKeys()
                                ' Files are ranked by each file's last write time, whereas the
                                ' service ranks its latest files by when they were uploaded.
                                Dim files = New DirectoryInfo(DiskFolder()).GetFiles("*", SearchOption.AllDirectories).OrderByDescending(Function(f) f.LastWriteTimeUtc).Take(Limit).ToList()
                                Dim result As New JSON.JSON_TreeArray(Of JSON.JSON_Item)
                                For Each f In files
                                    result.items.Add(MakeItem(f, keys))
                                    Progress?.Report(New ReportStatus With {.BytesTransferred = result.items.Count, .TotalBytes = files.Count, .ProgressPercentage = result.items.Count * 100.0 / files.Count})
                                Next
                                Return result
                            End Function)
        End Function

        ''' <summary>
        ''' Lists the folder Path ("/" for its top) inside what a public link shares, whichever
        ''' account shares it; the items' paths are relative to the shared folder.
        ''' </summary>
        Public Function ListPublicLink(Url As String, Path As String, Sort As utilitiez.Sort, Limit As Integer, OffSet As Integer, PreviewCrop As Boolean, PreviewSize As String) As Task(Of JSON.JSONFilesandFolders) Implements IClient.ListPublicLink
            Return Task.Run(Function()
                                Dim key = If(Url, "").TrimEnd("/"c).Split("/"c).Last()
                                ' The key is searched for across the local account folders, each
                                ' opened through its token file. A missing root folder, or an
                                ' account folder without a token file, makes the listing throw,
                                ' while the service finds any user's public key without needing a
                                ' token.
                                For Each acc In New DirectoryInfo(RootFolder).GetDirectories()
                                    Dim owner As New YClient(File.ReadAllText(IO.Path.Combine(acc.FullName, "token")), utilitiez.DestinationType.disk, Nothing)
                                    Dim sharedItem = owner.PublicKeys().FirstOrDefault(Function(k) k.Value = key)
                                    If sharedItem.Key Is Nothing Then Continue For
                                    Dim top = owner.Existing(sharedItem.Key)
                                    Dim folder = owner.Existing(sharedItem.Key.TrimEnd("/"c) & "/" & If(Path, "/").Trim("/"c))
                                    Dim inside = If(TypeOf folder Is DirectoryInfo, CType(folder, DirectoryInfo).GetFileSystemInfos(), {folder})
                                    Dim all = inside.Select(Function(i) owner.MakeItem(i, New Dictionary(Of String, String))).OrderBy(Function(i) SortKey(i, Sort)).ToList()
                                    For Each item In all
                                        item.Path = "/" & item.Path.Substring(owner.ServicePath(top.FullName).Length).Trim("/"c)
                                    Next
                                    Dim page = all.Skip(OffSet).Take(If(Limit > 0, Limit, all.Count)).ToList()
                                    Dim result As New JSON.JSONFilesandFolders With {
                                        .RootName = top.Name,
                                        .RootPublicUrl = PublicUrlOf(key),
                                        .FoldersCount = page.Where(Function(i) i.fileORfolder = JSON.fileORfolder.dir).Count(),
                                        .FilesCount = page.Where(Function(i) i.fileORfolder = JSON.fileORfolder.file).Count(),
                                        .HasMore = Limit > 0 AndAlso OffSet + Limit < all.Count}
                                    result.owner.login = acc.Name
                                    result.owner.display_name = acc.Name
                                    result.Entries.items = page
                                    Return result
                                Next
                                Throw New YandexException("DiskNotFoundError: Resource not found.")
                            End Function)
        End Function

        ''' <summary>The kind of a folder as the service describes it.</summary>
        Public Shared Function GetMime_TypeByID(Type As Mime_Type) As MimeInfo
            Return New MimeInfo With {.Description = If(Type = Mime_Type.FOLDER, "Folder", "File")}
        End Function

        ''' <summary>The kind of a file by its extension, as its MIME type.</summary>
        Public Shared Function GetMime_TypeByExt(Ext As String) As MimeInfo
            Return New MimeInfo With {.Description = System.Web.MimeMapping.GetMimeMapping("file" & Ext)}
        End Function

        ''' <summary>Shares the item with a new public key, or takes its key away.</summary>
        Public Function Publish(Path As String, Share As Boolean) As Task(Of Boolean) Implements IClient.Publish
            Return Task.Run(Function()
                                Dim item = ServicePath(Existing(Path).FullName)
                                Dim keys = PublicKeys()
                                keys.Remove(item)
                                If Share Then keys(item) = Guid.NewGuid().ToString("N")
                                IO.File.WriteAllLines(IO.Path.Combine(Account().FullName, "public.txt"), keys.Select(Function(k) k.Value & vbTab & k.Key))
                                Return True
                            End Function)
        End Function

        Protected Function OperationFile(JobID As String) As String
            Dim folder = IO.Path.Combine(Account().FullName, "operations")
            IO.Directory.CreateDirectory(folder)
            Return IO.Path.Combine(folder, JobID)
        End Function

        ''' <summary>Starts fetching Url (http, https or file) into the folder Path in the background; its state is kept under operations/.</summary>
        Public Function UploadRemoteFile(Url As String, Path As String, FileName As String, DisableRedirects As Boolean) As Task(Of JSON.JSONLink) Implements IClient.UploadRemoteFile
            Return Task.Run(Function()
                                Dim folder = TryCast(Existing(Path), DirectoryInfo)
                                If folder Is Nothing Then Throw New YandexException("DiskNotFoundError: Resource not found.")
                                Dim address As Uri = Nothing
                                If Not Uri.TryCreate(Url, UriKind.Absolute, address) Then Throw New YandexException("FieldValidationError: Error validating field ""url""")
                                Dim name = If(String.IsNullOrEmpty(FileName), IO.Path.GetFileName(address.LocalPath), FileName)
                                Dim job = Guid.NewGuid().ToString("N")
                                Dim state = OperationFile(job)
                                IO.File.WriteAllText(state, utilitiez.yandexdisk_syncStatus.incomplete.ToString())
                                ' The fetch runs in this process through WebClient. It follows
                                ' redirects whatever DisableRedirects says, and it can read a
                                ' file: URL from this machine. The service fetches on its own
                                ' servers, can't see local files, and stops at a redirect when
                                ' asked to.
                                Task.Run(Sub()
                                             Try
                                                 Using client As New Net.WebClient
                                                     client.DownloadFile(Url, IO.Path.Combine(folder.FullName, name))
                                                 End Using
                                                 IO.File.WriteAllText(state, utilitiez.yandexdisk_syncStatus.success.ToString())
                                             Catch ex As Exception
                                                 IO.File.WriteAllText(state, utilitiez.yandexdisk_syncStatus.fail.ToString())
                                             End Try
                                         End Sub)
                                Return New JSON.JSONLink With {.JobID = job}
                            End Function)
        End Function

        Public Function CopyingMovingDeletingUrluploadingOperationStatus(JobID As String) As Task(Of JSON.JSONOperationStatus) Implements IClient.CopyingMovingDeletingUrluploadingOperationStatus
            Return Task.Run(Function()
                                Dim state = OperationFile(CStr(JobID))
                                If Not IO.File.Exists(state) Then Throw New YandexException("DiskNotFoundError: Resource not found.")
                                Return New JSON.JSONOperationStatus With {.ResultStatus = CType([Enum].Parse(GetType(utilitiez.yandexdisk_syncStatus), IO.File.ReadAllText(state)), utilitiez.yandexdisk_syncStatus)}
                            End Function)
        End Function
    End Class
End Namespace
