Imports System.Reflection

''' <summary>
''' VelraTix 的示例：命令行给出 类名.方法名 和参数，调用 VelraTix 的共享方法并打印返回值；
''' 给出控件名（可调时钟、LED字体、密码框）则把控件放在一个窗体里显示。
''' 调用打开了窗体（如 屏幕.锁屏）时，等到窗体都关闭才结束。
''' </summary>
Module 示例
    Sub Main(ByVal 参数() As String)
        If 参数.Length = 0 Then
            Console.WriteLine("用法：示例 类名.方法名 [参数...]，或 示例 可调时钟|LED字体|密码框")
            Return
        End If
        Dim 库 As Assembly = GetType(VelraTix.系统).Assembly
        Dim 控件类型 As Type = 库.GetType("VelraTix." & 参数(0))
        If 控件类型 IsNot Nothing AndAlso GetType(Control).IsAssignableFrom(控件类型) Then
            Dim 窗 As New Form With {.Text = 参数(0), .ClientSize = New Size(300, 280)}
            窗.Controls.Add(CType(Activator.CreateInstance(控件类型), Control))
            Application.Run(窗)
            Return
        End If

        Dim 名称() As String = 参数(0).Split("."c)
        Dim 实参个数 As Integer = 参数.Length - 1
        Dim 方法 As MethodInfo = 库.GetType("VelraTix." & 名称(0), True).GetMethods().First(
            Function(m) m.Name = 名称(1) AndAlso m.IsStatic AndAlso m.GetParameters().Length >= 实参个数 AndAlso
                        m.GetParameters().Count(Function(p) Not p.IsOptional) <= 实参个数)
        '命令行的文本按参数类型转换，省略的可选参数取默认值
        Dim 实参() As Object = 方法.GetParameters().Select(
            Function(p, i) If(i < 实参个数, Convert.ChangeType(参数(i + 1), p.ParameterType), p.DefaultValue)).ToArray()
        Console.WriteLine(方法.Invoke(Nothing, 实参))
        If Application.OpenForms.Count > 0 Then Application.Run(Application.OpenForms(0))
    End Sub
End Module
