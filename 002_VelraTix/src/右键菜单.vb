' Registers and removes Windows Explorer right-click menu entries by writing under
' HKEY_CLASSES_ROOT: "*\shell" for every file, "Directory\shell" for folders and
' "DesktopBackground\shell" for the desktop background. Each add method creates a key named after
' the menu text, with the caption as its default value and a "command" child whose default value
' is the command line the shell runs. The matching delete method removes that key tree by the same
' name. The desktop pair both branch on the Windows major version, so a removal looks in the same
' layout the add wrote. Every method shows any registry failure in a message box and returns
' normally, so callers cannot tell success from failure.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.ApplicationServices

Public Class 右键菜单

#Region "右键菜单"
    ''' <summary>
    ''' 添加任意文件右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <param name="mingling">命令提示符</param>
    ''' <remarks></remarks>
    Public Shared Sub 在所有文件上(ByVal caidan As String, ByVal mingling As String)
        Try
            Dim rootkey As RegistryKey = Registry.ClassesRoot
            ' CreateSubKey opens the key if it already exists, so calling again with the same menu
            ' name overwrites the caption and command instead of adding a second entry.
            rootkey = rootkey.CreateSubKey("*\shell\" & caidan) '右键菜单的标题
            rootkey.SetValue("", caidan)
            rootkey.Close()
            rootkey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("*\shell\" & caidan & "\command") '右键菜单的执行命令
            ' cmd.exe /k keeps the console open after the command runs; the command is stored
            ' exactly as passed, so it only refers to the clicked item if mingling itself contains
            ' %1.
            rootkey.SetValue("", "cmd.exe /k " & mingling)
            rootkey.Close()
        Catch ex As Exception
            ' Any registry error, such as denied write access, ends up here and is only shown; if
            ' the first key was written before the failure, a caption without its command key
            ' remains.
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 添加任意文件夹右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <param name="mingling">命令提示符</param>
    ''' <remarks></remarks>
    Public Shared Sub 在所有文件夹上(ByVal caidan As String, ByVal mingling As String)
        Try
            Dim rootkey As RegistryKey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("Directory\shell\" & caidan) '右键菜单的标题
            rootkey.SetValue("", caidan)
            rootkey.Close()
            rootkey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("Directory\shell\" & caidan & "\command") '右键菜单的执行命令
            rootkey.SetValue("", "cmd.exe /k " & mingling)
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 添加桌面右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <param name="mingling">命令提示符</param>
    ''' <remarks></remarks>
    Public Shared Sub 在桌面空白处(ByVal caidan As String, ByVal mingling As String)
        Try

            Dim reg As RegistryKey
            ' OperatingSystem.ToString gives text such as "Microsoft Windows NT 6.1.7601 Service
            ' Pack 1", whose first 21 characters are a fixed prefix. Mid from position 22
            ' therefore takes "6.1", and the part before the dot gives 6. For "10.0.19045.0" the
            ' three characters are "10." and the result is 10.
            Dim version As Integer = Split(Mid(Environment.OSVersion.ToString, 22, 3), ".")(0)
            reg = Registry.ClassesRoot
            ' Version 6 and later use a subkey per menu name. Earlier versions write values
            ' directly onto the shared Shell key, so only one such menu exists there and a later
            ' call overwrites it.
            If version >= 6 Then
                reg = reg.CreateSubKey("DesktopBackground\shell\" & caidan) '桌完右键菜单的标题
                reg.SetValue("", caidan)

                reg.Close()
                reg = Registry.ClassesRoot
                reg = reg.CreateSubKey("DesktopBackground\shell\" & caidan & "\command") '桌面右键菜单的执行命令
                reg.SetValue("", "cmd.exe /k " & mingling)
                reg.Close()
            Else
                reg = reg.CreateSubKey("DesktopBackground\Shell")
                reg.SetValue("ExtendedSubMenu", "DesktopBackground\Shell")
                reg.SetValue("MUIVerb", caidan) '桌完右键菜单的标题
                reg.SetValue("SubCommands", "|")
                reg.SetValue("", mingling) '桌面右键菜单的执行命令
                reg.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 删除任意文件右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <remarks></remarks>
    Public Shared Sub 删除文件菜单(ByVal caidan As String)
        Try
            Dim rootkey As RegistryKey
            ' CreateSubKey on the parent returns a writable handle even if the parent was missing.
            ' OpenSubKey returns Nothing for an absent menu, so the delete is skipped without
            ' raising an error.
            rootkey = My.Computer.Registry.ClassesRoot.CreateSubKey("*\shell")
            Dim mysubkey As RegistryKey = rootkey.OpenSubKey(caidan)
            If IsNothing(mysubkey) Then
            Else
                mysubkey.Close()
                ' Deletes the menu key together with its command child; the probing handle was
                ' closed first.
                rootkey.DeleteSubKeyTree(caidan)
            End If
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 删除任意文件夹右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <remarks></remarks>
    Public Shared Sub 删除文件夹菜单(ByVal caidan As String)
        Try
            Dim rootkey As RegistryKey
            rootkey = My.Computer.Registry.ClassesRoot.CreateSubKey("Directory\shell")

            Dim mysubkey As RegistryKey = rootkey.OpenSubKey(caidan)
            If IsNothing(mysubkey) Then
            Else
                mysubkey.Close()
                rootkey.DeleteSubKeyTree(caidan)
            End If
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 删除桌面右键菜单
    ''' </summary>
    ''' <param name="caidan">菜单名称</param>
    ''' <remarks></remarks>
    Public Shared Sub 删除桌面菜单(ByVal caidan As String)
        Try

            Dim version As Integer = Split(Mid(Environment.OSVersion.ToString, 22, 3), ".")(0)
            If version >= 6 Then
                Dim oj As RegistryKey
                oj = My.Computer.Registry.ClassesRoot.CreateSubKey("DesktopBackground\shell")
                Dim mysubobj As RegistryKey = oj.OpenSubKey(caidan)
                If IsNothing(mysubobj) Then
                Else
                    mysubobj.Close()
                    oj.DeleteSubKeyTree(caidan)
                End If
                oj.Close()
            Else
                Dim oj As RegistryKey
                oj = My.Computer.Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell")
                ' Removal on the older branch deletes the values 在桌面空白处 wrote on the Shell key.
                Dim mysubobj As Object = oj.GetValue("ExtendedSubMenu")
                ' The presence of ExtendedSubMenu is taken to mean that the older-layout menu
                ' exists. DeleteValue with False ignores any of the four values that is already
                ' absent, and the empty name clears the key's default value.
                If IsNothing(mysubobj) Then
                Else
                    For Each 值名 As String In {"ExtendedSubMenu", "MUIVerb", "SubCommands", ""}
                        oj.DeleteValue(值名, False)
                    Next
                End If
                oj.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 添加复制文件路径
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 添加复制文件路径()
        Try
            Dim rootkey As RegistryKey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("*\shell\复制文件路径") '右键菜单的标题
            rootkey.SetValue("", "复制文件路径")
            rootkey.Close()
            rootkey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("*\shell\复制文件路径\command") '右键菜单的执行命令
            ' The shell replaces %1 with the clicked item's full path. echo piped into set /P=
            ' prints it without a trailing newline, clip puts that text on the clipboard, and /c
            ' closes the console afterwards.
            rootkey.SetValue("", "cmd.exe /c (echo|set/P=%1)|clip")
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 添加复制文件夹路径
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 添加复制文件夹路径()
        Try
            Dim rootkey As RegistryKey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("Directory\shell\复制目录路径") '右键菜单的标题
            rootkey.SetValue("", "复制目录路径")
            rootkey.Close()
            rootkey = Registry.ClassesRoot
            rootkey = rootkey.CreateSubKey("Directory\shell\复制目录路径\command") '右键菜单的执行命令
            rootkey.SetValue("", "cmd.exe /c (echo|set/P=%1)|clip")
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 删除复制文件路径
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 删除复制文件路径()
        Try
            Dim oj As RegistryKey
            oj = My.Computer.Registry.ClassesRoot.CreateSubKey("*\shell")

            ' This name must match the one 添加复制文件路径 creates, or the entry is left in place.
            Dim mysubobj As RegistryKey = oj.OpenSubKey("复制文件路径")
            If IsNothing(mysubobj) Then
            Else
                mysubobj.Close()
                oj.DeleteSubKeyTree("复制文件路径")
            End If
            oj.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub

    ''' <summary>
    ''' 删除复制文件夹路径
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 删除复制文件夹路径()
        Try
            Dim rootkey As RegistryKey
            rootkey = My.Computer.Registry.ClassesRoot.CreateSubKey("Directory\shell")

            Dim mysubkey As RegistryKey = rootkey.OpenSubKey("复制目录路径")
            If IsNothing(mysubkey) Then
            Else
                mysubkey.Close()
                rootkey.DeleteSubKeyTree("复制目录路径")
            End If
            rootkey.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "错误报告")
        End Try
    End Sub
#End Region

End Class
