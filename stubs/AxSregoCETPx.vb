' Stand-in for AxSREGOCETPXLib.AxSregoCETPx, the file-transfer ActiveX control, and for the device
' behind it. The device's file system is a folder on this machine: SREGOCETPX_DEVICE names it, else
' the folder "Device" in the program's folder; while that folder is missing no device is connected.
' Device paths are "\"-separated and start at that folder.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace AxSREGOCETPXLib

    Public Class _DSregoCETPxEvents_PullInfoEvent
        Public filecount As Integer
        Public Sub New(ByVal filecount As Integer)
            Me.filecount = filecount
        End Sub
    End Class

    Public Class _DSregoCETPxEvents_PushInfoEvent
        Inherits _DSregoCETPxEvents_PullInfoEvent
        Public Sub New(ByVal filecount As Integer)
            MyBase.New(filecount)
        End Sub
    End Class

    Public Class _DSregoCETPxEvents_PreFilePullEvent
        Public sourceFile As String
        Public destFile As String
        Public size As Integer
        Public Sub New(ByVal sourceFile As String, ByVal destFile As String, ByVal size As Integer)
            Me.sourceFile = sourceFile
            Me.destFile = destFile
            Me.size = size
        End Sub
    End Class

    Public Class _DSregoCETPxEvents_PreFilePushEvent
        Inherits _DSregoCETPxEvents_PreFilePullEvent
        Public Sub New(ByVal sourceFile As String, ByVal destFile As String, ByVal size As Integer)
            MyBase.New(sourceFile, destFile, size)
        End Sub
    End Class

    Public Class _DSregoCETPxEvents_PostFilePullEvent
        Public id As Integer
        Public status As Integer
        Public Sub New(ByVal id As Integer, ByVal status As Integer)
            Me.id = id
            Me.status = status
        End Sub
    End Class

    Public Class _DSregoCETPxEvents_PostFilePushEvent
        Inherits _DSregoCETPxEvents_PostFilePullEvent
        Public Sub New(ByVal id As Integer, ByVal status As Integer)
            MyBase.New(id, status)
        End Sub
    End Class

    Public Delegate Sub _DSregoCETPxEvents_PullInfoEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PullInfoEvent)
    Public Delegate Sub _DSregoCETPxEvents_PushInfoEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PushInfoEvent)
    Public Delegate Sub _DSregoCETPxEvents_PreFilePullEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PreFilePullEvent)
    Public Delegate Sub _DSregoCETPxEvents_PreFilePushEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PreFilePushEvent)
    Public Delegate Sub _DSregoCETPxEvents_PostFilePullEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PostFilePullEvent)
    Public Delegate Sub _DSregoCETPxEvents_PostFilePushEventHandler(ByVal sender As Object, ByVal e As _DSregoCETPxEvents_PostFilePushEvent)

    Public Class AxSregoCETPx
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event PullInfo As _DSregoCETPxEvents_PullInfoEventHandler
        Public Event PushInfo As _DSregoCETPxEvents_PushInfoEventHandler
        Public Event PreFilePull As _DSregoCETPxEvents_PreFilePullEventHandler
        Public Event PreFilePush As _DSregoCETPxEvents_PreFilePushEventHandler
        Public Event PostFilePull As _DSregoCETPxEvents_PostFilePullEventHandler
        Public Event PostFilePush As _DSregoCETPxEvents_PostFilePushEventHandler

        Public OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The device's root folder on this machine.
        Private Shared Function DeviceRoot() As String
            Dim root As String = Environment.GetEnvironmentVariable("SREGOCETPX_DEVICE")
            If String.IsNullOrEmpty(root) Then root = Path.Combine(Application.StartupPath, "Device")
            Return root
        End Function

        Private Shared Function DeviceConnected() As Boolean
            Return Directory.Exists(DeviceRoot())
        End Function

        ' The parts of a device path, without empty ones: "\My Documents\" gives {"My Documents"}.
        Private Shared Function DeviceParts(ByVal devicePath As String) As String()
            Return devicePath.Split(New Char() {"\"c}, StringSplitOptions.RemoveEmptyEntries)
        End Function

        Private Shared Function LocalPath(ByVal parts As IEnumerable(Of String)) As String
            Dim result As String = DeviceRoot()
            For Each part As String In parts
                result = Path.Combine(result, part)
            Next
            Return result
        End Function

        Private Shared Function IsPattern(ByVal name As String) As Boolean
            Return name.IndexOfAny(New Char() {"*"c, "?"c}) >= 0
        End Function

        ' A file-name pattern as Windows matches it: "*.*" matches every name, with or without a dot.
        Private Shared Function Matches(ByVal name As String, ByVal pattern As String) As Boolean
            If pattern = "*.*" Then Return True
            Dim rx As String = "^" & Regex.Escape(pattern).Replace("\*", ".*").Replace("\?", ".") & "$"
            Return Regex.IsMatch(name, rx, RegexOptions.IgnoreCase)
        End Function

        ' Splits a device pattern into its folder's parts and its name pattern ("*.*" where the
        ' pattern names a folder or a file).
        Private Shared Function SplitDevicePattern(ByVal pattern As String, ByRef namePattern As String) As List(Of String)
            Dim parts As New List(Of String)(DeviceParts(pattern))
            namePattern = "*.*"
            If parts.Count > 0 AndAlso IsPattern(parts(parts.Count - 1)) Then
                namePattern = parts(parts.Count - 1)
                parts.RemoveAt(parts.Count - 1)
            End If
            Return parts
        End Function

        ' Lists the entries of the device folder that the pattern matches: each one's full device
        ' path, 0 for a folder and 1 for a file, and how many there are.
        Public Function GetFileList(ByVal pattern As String, ByRef names As Object, ByRef attributes As Object, ByRef count As Object) As Boolean
            If Not DeviceConnected() OrElse pattern Is Nothing Then Return False
            Dim namePattern As String = Nothing
            Dim parts As List(Of String) = SplitDevicePattern(pattern, namePattern)
            Dim folder As String = LocalPath(parts)
            If Not Directory.Exists(folder) Then Return False
            Dim prefix As String = "\" & String.Join("\", parts.ToArray())
            If Not prefix.EndsWith("\") Then prefix &= "\"
            Dim found As New List(Of String)
            Dim kinds As New List(Of Integer)
            For Each entry As String In Directory.GetFileSystemEntries(folder)
                Dim name As String = Path.GetFileName(entry)
                If Matches(name, namePattern) Then
                    found.Add(prefix & name)
                    kinds.Add(If(Directory.Exists(entry), 0, 1))
                End If
            Next
            names = found.ToArray()
            attributes = kinds.ToArray()
            count = found.Count
            Return True
        End Function

        ' Makes a device folder with any missing parents.
        Public Function MakeDirectory(ByVal devicePath As String) As Boolean
            If Not DeviceConnected() Then Return False
            Directory.CreateDirectory(LocalPath(DeviceParts(devicePath)))
            Return True
        End Function

        ' Copies from the device to a PC folder: a device pattern, or a device folder, which stands
        ' for all its files.
        Public Function PullFileEx(ByVal source As String, ByVal destination As String, ByVal options As String) As Boolean
            If Not DeviceConnected() OrElse String.IsNullOrEmpty(source) OrElse String.IsNullOrEmpty(destination) Then Return False
            Dim namePattern As String = Nothing
            Dim folder As String = LocalPath(SplitDevicePattern(source, namePattern))
            Dim sources As List(Of String) = FilesIn(folder, namePattern)
            If sources.Count = 0 AndAlso File.Exists(folder) Then sources.Add(folder)
            If sources.Count = 0 Then Return False
            Fire(PullInfoEvent, New _DSregoCETPxEvents_PullInfoEvent(sources.Count))
            For id As Integer = 0 To sources.Count - 1
                Dim src As String = sources(id)
                Dim dest As String = Path.Combine(destination, Path.GetFileName(src))
                Dim shownSource As String = "\" & src.Substring(DeviceRoot().Length).TrimStart(Path.DirectorySeparatorChar).Replace(Path.DirectorySeparatorChar, "\"c)
                Fire(PreFilePullEvent, New _DSregoCETPxEvents_PreFilePullEvent(shownSource, dest, CInt(New FileInfo(src).Length)))
                Fire(PostFilePullEvent, New _DSregoCETPxEvents_PostFilePullEvent(id, CopyOne(src, dest, options)))
            Next
            Return True
        End Function

        ' Copies the files that a PC pattern ("C:\Data\*.*", with "\" or "/" between the parts)
        ' names into a device folder.
        Public Function PushFileEx(ByVal source As String, ByVal destination As String, ByVal options As String) As Boolean
            If Not DeviceConnected() OrElse String.IsNullOrEmpty(source) OrElse String.IsNullOrEmpty(destination) Then Return False
            Dim cut As Integer = source.LastIndexOfAny(New Char() {"\"c, "/"c})
            Dim folder As String = If(cut < 0, ".", source.Substring(0, cut).Replace("\"c, "/"c))
            Dim namePattern As String = source.Substring(cut + 1)
            If folder = "" Then folder = "/"
            Dim sources As List(Of String) = FilesIn(folder, namePattern)
            If sources.Count = 0 Then Return False
            Dim target As String = LocalPath(DeviceParts(destination))
            Fire(PushInfoEvent, New _DSregoCETPxEvents_PushInfoEvent(sources.Count))
            For id As Integer = 0 To sources.Count - 1
                Dim src As String = sources(id)
                Dim name As String = Path.GetFileName(src)
                Dim shownDest As String = destination.TrimEnd("\"c) & "\" & name
                Fire(PreFilePushEvent, New _DSregoCETPxEvents_PreFilePushEvent(src, shownDest, CInt(New FileInfo(src).Length)))
                Fire(PostFilePushEvent, New _DSregoCETPxEvents_PostFilePushEvent(id, CopyOne(src, Path.Combine(target, name), options)))
            Next
            Return True
        End Function

        Private Shared Function FilesIn(ByVal folder As String, ByVal namePattern As String) As List(Of String)
            Dim result As New List(Of String)
            If Directory.Exists(folder) Then
                For Each f As String In Directory.GetFiles(folder)
                    If Matches(Path.GetFileName(f), namePattern) Then result.Add(f)
                Next
                result.Sort(StringComparer.Ordinal)
            End If
            Return result
        End Function

        ' Copies one file and gives its status: 1 copied, 3 not newer than the file it would
        ' replace (with "/d"), 0 failed. The copy keeps the source's time, as the device's copy does,
        ' to the microsecond (as Mono sets it), so "/d" compares the two times to the microsecond.
        Private Shared Function CopyOne(ByVal src As String, ByVal dest As String, ByVal options As String) As Integer
            Try
                Dim srcTime As DateTime = File.GetLastWriteTimeUtc(src)
                If options IsNot Nothing AndAlso options.ToLowerInvariant().Contains("/d") AndAlso File.Exists(dest) Then
                    If srcTime.Ticks \ 10 <= File.GetLastWriteTimeUtc(dest).Ticks \ 10 Then Return 3
                End If
                File.Copy(src, dest, True)
                File.SetLastWriteTimeUtc(dest, srcTime)
                Return 1
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ' Calls each handler as the control does through COM: an exception in a handler does not
        ' come back into the transfer.
        Private Sub Fire(ByVal handlers As [Delegate], ByVal e As Object)
            If handlers Is Nothing Then Return
            For Each handler As [Delegate] In handlers.GetInvocationList()
                Try
                    handler.DynamicInvoke(Me, e)
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class
End Namespace
