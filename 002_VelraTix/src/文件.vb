' Shared helpers over System.IO for file metadata, copying, moving, deleting, counting, sizing, a
' folder picker dialog and replacing a file's access rules. Most helpers first check File.Exists
' and otherwise return a default value ("", 0, False or an unassigned Date) instead of throwing.
' 文件数量 and 文件夹大小 recurse into subdirectories. The picker calls the shell's SHBrowseForFolder, then
' converts the returned item list into a path string.
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.IO

Public Class 文件
    Private Declare Function SHBrowseForFolder Lib "Shell32" Alias "SHBrowseForFolder" (ByRef lpbi As BrowseInfo) As IntPtr
    Private Declare Function SHGetPathFromIDList Lib "Shell32" Alias "SHGetPathFromIDList" (ByVal pidList As IntPtr, ByVal lpBuffer As String) As Integer
    Private Declare Function lstrcat Lib "kernel32" Alias "lstrcatA" (ByVal lpString1 As String, ByVal lpString2 As String) As Integer
    ''' <summary>
    ''' Field order follows the shell's BROWSEINFO layout, and the structure is passed ByRef so the
    ''' dialog receives a pointer to it.
    ''' </summary>
    Private Structure BrowseInfo
        Dim hWndOwner As IntPtr
        Dim pIDLRoot As IntPtr
        Dim pszDisplayName As IntPtr
        Dim lpszTitle As String
        Dim ulFlags As Integer
        Dim lpfnCallback As IntPtr
        Dim lParam As IntPtr
        Dim iImage As Integer
    End Structure
    ''' <summary>
    ''' A missing file leaves the return value unassigned, so the caller gets the default Date
    ''' rather than an error.
    ''' </summary>
    Public Shared Function 创建文件时间(ByVal FilePath As String) As Date
        If File.Exists(FilePath) Then
            Dim myFile As FileInfo = New FileInfo(FilePath)
            创建文件时间 = myFile.CreationTime
        End If
    End Function
    Public Shared Function 最近访问时间(ByVal FilePath As String) As Date
        If File.Exists(FilePath) Then
            Dim myFile As FileInfo = New FileInfo(FilePath)
            最近访问时间 = myFile.LastAccessTime
        End If
    End Function
    Public Shared Function 最近写入时间(ByVal FilePath As String) As Date
        If File.Exists(FilePath) Then
            Dim myFile As FileInfo = New FileInfo(FilePath)
            最近写入时间 = myFile.LastWriteTime()
        End If
    End Function
    Public Shared Function 复制文件(ByVal FilePath As String, ByVal NewFilePath As String) As Boolean
        ' And evaluates all three conditions. An existing destination is refused, but other
        ' File.Copy exceptions, such as a missing target directory, still propagate.
        If File.Exists(FilePath) And File.Exists(NewFilePath) = False And NewFilePath <> "" Then
            File.Copy(FilePath, NewFilePath)
            复制文件 = True
        Else
            复制文件 = False
        End If
    End Function
    Public Shared Function 移动文件(ByVal FilePath As String, ByVal NewFilePath As String) As Boolean
        ' Uses the same guard as 复制文件, so a move never overwrites an existing file.
        If File.Exists(FilePath) And File.Exists(NewFilePath) = False And NewFilePath <> "" Then
            File.Move(FilePath, NewFilePath)
            移动文件 = True
        Else
            移动文件 = False
        End If
    End Function

    Public Shared Function 删除文件(ByVal FilePath As String) As Boolean
        If File.Exists(FilePath) = True Then
            File.Delete(FilePath)
            删除文件 = True
        Else
            删除文件 = False
        End If
    End Function
    Public Shared Function 文件所在目录(ByVal FilePath As String) As String
        文件所在目录 = ""
        If File.Exists(FilePath) Then
            文件所在目录 = Path.GetDirectoryName(FilePath)
        End If
    End Function
    ''' <summary>
    ''' Counts only files, not the directories themselves: a folder holding a.txt plus sub\b.txt and
    ''' sub\c.txt gives 3. A srcPath that does not exist throws from GetFileSystemEntries.
    ''' </summary>
    Public Shared Function 文件数量(ByVal srcPath As String) As Integer
        Dim fileCount As Integer = 0
        Dim fileArray As String() = Directory.GetFileSystemEntries(srcPath)
        For Each subfileFolder As String In fileArray
            If Directory.Exists(subfileFolder) Then
                fileCount += 文件数量(subfileFolder)
            Else
                fileCount += 1
            End If
        Next
        Return fileCount
    End Function
    Public Shared Function 有后缀的文件名(ByVal FilePath As String) As String
        有后缀的文件名 = ""
        If File.Exists(FilePath) Then
            有后缀的文件名 = Path.GetFileName(FilePath)
        End If
    End Function
    Public Shared Function 无后缀的文件名(ByVal FilePath As String) As String
        无后缀的文件名 = ""
        If File.Exists(FilePath) Then
            Dim name As String
            Dim IndexNum As Long
            ' Splits at the first dot after the last backslash, so "C:\a\report.v2.txt" yields
            ' "report", not "report.v2".
            IndexNum = InStrRev(FilePath, "\")
            name = Mid(FilePath, IndexNum + 1)
            无后缀的文件名 = Split(name, ".")(0)
        End If
    End Function
    Public Shared Function 文件扩展名(ByVal FilePath As String) As String
        文件扩展名 = ""
        If File.Exists(FilePath) Then
            文件扩展名 = Path.GetExtension(FilePath)
        End If
    End Function
    Public Shared Function 文件大小(ByVal FilePath As String) As Long
        文件大小 = 0
        If File.Exists(FilePath) Then
            Dim myFile As FileInfo = New FileInfo(FilePath)
            文件大小 = myFile.Length
        End If
    End Function
    ''' <summary>
    ''' Unlike the other helpers this is an instance method, and it returns 0 for a path that does
    ''' not exist.
    ''' </summary>
    Public Function 文件夹大小(ByVal path As String) As Long
        Dim size As Long = 0
        If Directory.Exists(path) Then
            Dim dir As New DirectoryInfo(path)
            For Each field As FileSystemInfo In dir.GetFileSystemInfos()
                ' Directories are recognised by their attribute flag and summed recursively, and
                ' all other entries add their byte length.
                If (field.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                    size += 文件夹大小(field.FullName)
                Else
                    Dim myFile As FileInfo = New FileInfo(field.FullName)
                    size += myFile.Length
                End If
            Next
        End If
        Return size
    End Function
    ''' <summary>
    ''' Returns "" on cancel or on any exception. ulFlags &amp;H4000 is BIF_BROWSEINCLUDEFILES, so
    ''' files can be picked as well as folders.
    ''' </summary>
    Public Shared Function 浏览文件或文件夹(ByVal fHandle As Integer, ByVal bTitle As String) As String
        Dim bi As BrowseInfo
        Dim intSHFolder As IntPtr
        Dim strSHPath As String
        浏览文件或文件夹 = ""
        Try
            bi.hWndOwner = New IntPtr(fHandle)
            bi.lpszTitle = bTitle
            bi.ulFlags = &H4000
            bi.pIDLRoot = IntPtr.Zero
            intSHFolder = SHBrowseForFolder(bi)
            If intSHFolder <> IntPtr.Zero Then
                ' A 260-character buffer matches MAX_PATH, which the API writes into.
                strSHPath = Space(260)
                Call SHGetPathFromIDList(intSHFolder, strSHPath)
                ' The item list belongs to the caller once the dialog returns.
                Marshal.FreeCoTaskMem(intSHFolder)
                ' Cuts the buffer at the first null. If no null is present, Left gets -1 and
                ' throws, and the Catch turns that into "".
                strSHPath = Left(strSHPath, InStr(strSHPath, Chr(0)) - 1)
                浏览文件或文件夹 = strSHPath
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Replaces the file's whole ACL with one Allow rule for Everyone. Inheritance is switched off
    ''' without copying inherited rules, every rule that remains is removed, and only then is the
    ''' new rule added.
    ''' </summary>
    Public Shared Sub 设置文件访问权限(ByVal wjlj As String, ByVal wjqx As String)
        Try
            Dim fsc As FileSecurity = File.GetAccessControl(wjlj)
            fsc.SetAccessRuleProtection(True, False)
            Dim rules As AuthorizationRuleCollection = fsc.GetAccessRules(True, True, GetType(NTAccount))
            For Each fsa As FileSystemAccessRule In rules
                fsc.RemoveAccessRule(fsa)
            Next
            ' Any wjqx other than the four mapped strings leaves this at its default of zero.
            Dim filesystemrights As FileSystemRights
            ' Only the exact strings "只读" (or "1") and "完全访问" (or "0") map to rights.
            Select Case wjqx
                Case "只读", "1"
                    filesystemrights = FileSystemRights.Read
                Case "完全访问", "0"
                    filesystemrights = FileSystemRights.FullControl
            End Select
            Dim rule As New FileSystemAccessRule("Everyone", filesystemrights, AccessControlType.Allow)
            fsc.AddAccessRule(rule)
            ' No change reaches the file until this call, and failures are reported through a
            ' message box instead of being thrown.
            File.SetAccessControl(wjlj, fsc)
        Catch ex As Exception
            MsgBox("设置权限错误！" & ex.Message)
        End Try
    End Sub
End Class
