' 替身：换肤库 SkinSharp（Windows 界面引擎），不改变界面，返回 0。
Namespace SkinSharp
    Public Class SkinH_Net
        Public Function AttachEx(ByVal strSkinFile As String, ByVal strPassword As String) As Integer
            Return 0
        End Function
        Public Function SetAero(ByVal hAero As Boolean) As Integer
            Return 0
        End Function
    End Class
End Namespace
