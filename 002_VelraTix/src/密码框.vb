Imports System.ComponentModel

''' <summary>
''' 密码框：内含一个文本框（TextBox，设计器里叫 TB）；Text、MaxLength 就是这个文本框的值。
''' </summary>
<Designer(GetType(DSTextBoxDesigner))>
Public Class 密码框
    Inherits UserControl

    Private ReadOnly 文本框 As New TextBox
    Private _是否显示水印 As Boolean
    Private _水印文本 As String = ""

    Public Sub New()
        文本框.BorderStyle = BorderStyle.None
        Controls.Add(文本框)
    End Sub

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public ReadOnly Property TextBox As TextBox
        Get
            Return 文本框
        End Get
    End Property

    '供 DSTextBoxDesigner 在设计时选中内部文本框
    <Browsable(False)>
    Public ReadOnly Property TB As TextBox
        Get
            Return 文本框
        End Get
    End Property

    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return 文本框.Text
        End Get
        Set(ByVal value As String)
            文本框.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return 文本框.MaxLength
        End Get
        Set(ByVal value As Integer)
            文本框.MaxLength = value
        End Set
    End Property

    Public Property TextBoxWidth As Integer
    Public Property TextHeader As String
    Public Property 父控件上边距 As String
    Public Property 父控件左边距 As String

    Public Property 是否显示水印 As Boolean
        Get
            Return _是否显示水印
        End Get
        Set(ByVal value As Boolean)
            _是否显示水印 = value
            设置水印()
        End Set
    End Property

    Public Property 水印文本 As String
        Get
            Return _水印文本
        End Get
        Set(ByVal value As String)
            _水印文本 = value
            设置水印()
        End Set
    End Property

    Private Sub 设置水印()
        If _是否显示水印 Then
            窗体.设置水印文本(文本框, _水印文本)
        Else
            窗体.清除水印文本(文本框)
        End If
    End Sub
End Class
