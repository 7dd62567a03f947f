Imports PcSc
Namespace Global.PcAPI
''' <summary>
''' The methods share no state, and each one closes only the process names it lists itself.
''' </summary>
Public Class 各种禁止
    ''' <summary>
    ''' 在线聊天注销
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止聊天()
        Call VelraTix.程序.结束进程("WTLogin.exe")          'qq和tm
        Call VelraTix.程序.结束进程("aliprint.exe")        '阿里旺旺
        Call VelraTix.程序.结束进程("GTimaTalk.exe")        '时空海岸
        Call VelraTix.程序.结束进程("mm.exe")                 '微信
        Call VelraTix.程序.结束进程("LINE.exe")               'LINE
    End Sub
    ''' <summary>
    ''' 软件下载注销
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止下载()
        Call VelraTix.程序.结束进程("bitcomet.exe")       '比特精灵
        Call VelraTix.程序.结束进程("emule.exe")               '电驴
        Call VelraTix.程序.结束进程("MEMULE.exe")            'MEMULE
        Call VelraTix.程序.结束进程("shtasks.exe")              '迅雷
    End Sub
    ''' <summary>
    ''' 游戏浏览器注销
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止打开网页()
        Call VelraTix.程序.结束进程("aoc.exe")                              '魔兽世界
        Call VelraTix.程序.结束进程("Ascenting byb sey.exe")      '星际争霸
        Call VelraTix.程序.结束进程("Diablo.exe")                          '暗黑破坏神
        Call VelraTix.程序.结束进程("GameStart.exe")                 '大话西游
        Call VelraTix.程序.结束进程("gw2.exe")                             '太空行动
        Call VelraTix.程序.结束进程("個人版 MapleStroy.exe")   '冒险岛方舟
        ' Internet Explorer is the only browser in this list. The other names are game
        ' executables, so other browsers keep running.
        Call VelraTix.程序.结束进程("iexplore.exe")                      'IE
        Call VelraTix.程序.结束进程("leagueclientux.exe")          '英雄联盟
        Call VelraTix.程序.结束进程("LHC_lancher.exe")           '绿色通行证
        Call VelraTix.程序.结束进程("DNFLoader.exe")               '地下城
        Call VelraTix.程序.结束进程("FF11.exe")                              '最终幻想
        Call VelraTix.程序.结束进程("tiancity.exe")                        '天下2
        Call VelraTix.程序.结束进程("wow.exe")                             '达电模拟器
    End Sub
    ''' <summary>
    ''' 压缩软件禁止
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止压缩文件()
        Call VelraTix.程序.结束进程("winrar.exe")
    End Sub
    ''' <summary>
    ''' 禁止运行注册表
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止运行注册表()
        Call VelraTix.程序.结束进程("regedit.exe")
    End Sub
    ''' <summary>
    ''' 禁止网络视频
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 禁止网络视频()
        Call VelraTix.程序.结束进程("pplive.exe")                                        'PPLive
        Call VelraTix.程序.结束进程("PPStream.exe")
        Call VelraTix.程序.结束进程("PPWebEx.exe")
        Call VelraTix.程序.结束进程("pplive2.exe")
        Call VelraTix.程序.结束进程("网络电视.exe")
        Call VelraTix.程序.结束进程("ppbox.exe")
        Call VelraTix.程序.结束进程("ppmain.exe")
        Call VelraTix.程序.结束进程("PPTV.exe")
        Call VelraTix.程序.结束进程("wanmeib.exe")                                   '完美电视
        Call VelraTix.程序.结束进程("QvodPlayer.exe")                            '快播
        Call VelraTix.程序.结束进程("搜狐影音.exe")
        Call VelraTix.程序.结束进程("TVKu.exe")                                      '电视酷
        Call VelraTix.程序.结束进程("QQLive.exe")
        Call VelraTix.程序.结束进程("TOMT.exe")
        Call VelraTix.程序.结束进程("StarPlayer.exe")
        Call VelraTix.程序.结束进程("KMPlayer.exe")
    End Sub
    ''' <summary>
    ''' 获取禁止数
    ''' </summary>
    ''' <param name="gj">序列数</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function 禁止项目数(ByVal gj As String) As Integer
        ' Slots 1 to 11 each hold one flag, with field n going to slot n+1. Slot 0 stays zero and
        ' is never read.
        Dim gjsz(11) As Integer '最大值
        ' gj must have at least 11 pipe-separated fields, or indexing past the end of the Split
        ' result throws. A field counts only if it is exactly "2". Any other value, including an
        ' empty one, counts as off, and fields after the eleventh are ignored.
        If Split(gj, "|")(0) = "2" Then gjsz(1) = 1
        If Split(gj, "|")(1) = "2" Then gjsz(2) = 1
        If Split(gj, "|")(2) = "2" Then gjsz(3) = 1
        If Split(gj, "|")(3) = "2" Then gjsz(4) = 1
        If Split(gj, "|")(4) = "2" Then gjsz(5) = 1
        If Split(gj, "|")(5) = "2" Then gjsz(6) = 1
        If Split(gj, "|")(6) = "2" Then gjsz(7) = 1
        If Split(gj, "|")(7) = "2" Then gjsz(8) = 1
        If Split(gj, "|")(8) = "2" Then gjsz(9) = 1
        If Split(gj, "|")(9) = "2" Then gjsz(10) = 1
        If Split(gj, "|")(10) = "2" Then gjsz(11) = 1
        ' The result ranges from 0 to 11. For example, "2|1|2|0|0|0|0|0|0|0|2" gives 3.
        For i As Integer = 1 To 11
            禁止项目数 += gjsz(i)
        Next i
    End Function
End Class
End Namespace
