Imports System.Reflection

''' <summary>
''' 测试共用：每个测试从 PcSc 刚安装时的状态开始；测试中弹出的模式窗口由计时器处理并记下。
''' </summary>
Public MustInherit Class 测试基类
    Protected ReadOnly 程序目录 As String = Application.StartupPath
    Protected ReadOnly 配置 As String = PcSc.配置文件路径

    Protected Sub New()
        IO.File.Copy(IO.Path.Combine(程序目录, "原始配置.ini"), 配置, True)
        For Each 文件 As String In {"play.ini", "程序监控.txt", "白名单设置.安全接收"}
            IO.File.Delete(IO.Path.Combine(程序目录, 文件))
        Next
        PcSc.sfzc = False
        PcSc.监控时长 = 0
        PcSc.cpuid = VelraTix.系统.获取CPU序列号()
        窗口.主窗口 = Nothing
        窗口.启动窗口 = Nothing
    End Sub

    Friend ReadOnly Property 窗口 As PcSc.My.MyProject.MyForms
        Get
            Return PcSc.My.MyProject.Forms
        End Get
    End Property

    Protected Function 读(ByVal 节 As String, ByVal 键 As String) As String
        Return VelraTix.程序.读INI(节, 键, Nothing, 配置)
    End Function

    ''' <summary>
    ''' 从配置里删去这些键，如同它们还没有写过。
    ''' </summary>
    Protected Sub 删去键(ByVal ParamArray 键() As String)
        IO.File.WriteAllLines(配置, IO.File.ReadAllLines(配置).Where(Function(行) Not 键.Any(Function(名) 行.StartsWith(名 & "="))))
    End Sub

    ''' <summary>
    ''' 调用窗体或控件的私有事件处理过程，如 Label 的 Click；发送者默认是对象本身。
    ''' </summary>
    Protected Shared Sub 触发(ByVal 对象 As Object, ByVal 过程名 As String, Optional ByVal 发送者 As Object = Nothing, Optional ByVal 参数 As EventArgs = Nothing)
        对象.GetType().GetMethod(过程名, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(对象, {If(发送者, 对象), If(参数, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' 运行 动作；其间新出现的模式窗口由计时器处理并记下。消息框记消息文本，先调用 消息时，再以 回答 关闭；
    ''' 其他窗口记窗体的类名，交给 处理（在该窗口的消息循环里运行，由它关闭窗口；它的异常记入结果），没有 处理 时以 回答 关闭。
    ''' </summary>
    Protected Shared Function 弹窗(ByVal 动作 As Action, Optional ByVal 回答 As DialogResult = DialogResult.OK,
                                 Optional ByVal 处理 As Action(Of Form) = Nothing, Optional ByVal 消息时 As Action = Nothing) As List(Of String)
        Dim 已有 As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim 记录 As New List(Of String)
        Dim 时钟 As New Timer With {.Interval = 30}
        AddHandler 时钟.Tick,
            Sub()
                For Each 窗 As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If 已有.Contains(窗) OrElse Not 窗.Modal OrElse Not 窗.Visible Then Continue For
                    已有.Add(窗)
                    Dim 消息 As FieldInfo = 窗.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If 消息 IsNot Nothing Then
                        记录.Add(CStr(消息.GetValue(窗)))
                        If 消息时 IsNot Nothing Then 消息时()
                        窗.DialogResult = 回答
                    Else
                        记录.Add(窗.GetType().Name)
                        If 处理 Is Nothing Then
                            窗.DialogResult = 回答
                        Else
                            '处理 中的异常（包括断言失败）记下并关闭窗口，测试随之失败
                            窗.BeginInvoke(Sub()
                                              Try
                                                  处理(窗)
                                              Catch ex As Exception
                                                  记录.Add(ex.ToString())
                                                  窗.Close()
                                              End Try
                                          End Sub)
                        End If
                    End If
                Next
            End Sub
        时钟.Start()
        Try
            动作()
        Finally
            时钟.Dispose()
        End Try
        Return 记录
    End Function
End Class
