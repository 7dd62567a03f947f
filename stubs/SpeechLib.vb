' 替身：SAPI 的 COM 互操作类型 SpeechLib（语音引擎是设备，此处不发声）。
' SpVoice 记下它被要求朗读的文本；带 SVSFPurgeBeforeSpeak 的空文本清除它。
Namespace SpeechLib
    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
        SVSFlagsAsync = 1
        SVSFPurgeBeforeSpeak = 2
    End Enum

    Public Class SpVoice
        Public Property Rate As Integer
        Public Property Volume As Integer
        ''' <summary>最近一次要求朗读的文本。</summary>
        Public ReadOnly Property 朗读文本 As String = ""

        Public Function Speak(ByVal Text As String, Optional ByVal Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
            _朗读文本 = Text
            Return 0
        End Function
        Public Sub Pause()
        End Sub
        Public Sub [Resume]()
        End Sub
    End Class
End Namespace
