Public Class PcAPI测试
    Inherits 测试基类

    <Fact>
    Public Sub 各种禁止_禁止聊天结束列出的进程_禁止项目数只数2()
        Dim 程序 = IO.Path.Combine(程序目录, "WTLogin")
        IO.File.Copy("/bin/sleep", 程序, True)
        Dim 进程 = Process.Start(程序, "30")
        PcAPI.各种禁止.禁止聊天()
        Assert.True(进程.WaitForExit(5000))
        Assert.Equal(3, PcAPI.各种禁止.禁止项目数("2|1|2|0|0|0|0|0|0|0|2"))
        Assert.Equal(0, PcAPI.各种禁止.禁止项目数("1|1|1|1|1|1|1|1|1|1|1|2"))
        Assert.Throws(Of IndexOutOfRangeException)(Sub() PcAPI.各种禁止.禁止项目数("2|2"))
    End Sub

    <Fact>
    Public Sub 文件相关_加密可还原且确定_非加密文本解密为空()
        For Each 文本 As String In {"", "管理员", "Admin 123", "8368"}
            Assert.Equal(文本, PcAPI.文件相关.解密(PcAPI.文件相关.加密(文本)))
            Assert.Equal(PcAPI.文件相关.加密(文本), PcAPI.文件相关.加密(文本))
        Next
        Assert.NotEqual("管理员", PcAPI.文件相关.加密("管理员"))
        Assert.Equal("", PcAPI.文件相关.解密(""))
        Assert.Equal("", PcAPI.文件相关.解密("不是密文"))
        Assert.Equal("", PcAPI.文件相关.解密("QUJDREVGR0hJSktMTU5PUA=="))
    End Sub

    <Fact>
    Public Sub 文件相关_创建文件只建缺少的()
        IO.File.WriteAllText(IO.Path.Combine(程序目录, "play.ini"), "已有")
        PcAPI.文件相关.创建文件(程序目录)
        Assert.Equal("已有", IO.File.ReadAllText(IO.Path.Combine(程序目录, "play.ini")))
        Assert.Equal("", IO.File.ReadAllText(IO.Path.Combine(程序目录, "程序监控.txt")))
        Assert.Equal("", IO.File.ReadAllText(IO.Path.Combine(程序目录, "白名单设置.安全接收")))
    End Sub

    <Fact>
    Public Sub 监控统计_文件或目录不存在时为0()
        Dim 不存在 = IO.Path.Combine(程序目录, "没有这个")
        Assert.Equal(0L, PcAPI.监控统计.文件大小(不存在, 不存在))
        Assert.Equal(0, PcAPI.监控统计.图片数量(不存在))
        Assert.Equal(0, PcAPI.监控统计.次数统计(不存在))
        Assert.Equal(0, PcAPI.监控统计.空闲总时间(不存在))
    End Sub
End Class
