' Designer for the 密码框 control: it enables design-time editing of the control's inner TB child,
' and hides the properties listed in FilterAttributes from the designer's property list.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Public Class DSTextBoxDesigner : Inherits ControlDesigner
    Private MyControl As 密码框
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Sub Initialize(ByVal component As System.ComponentModel.IComponent)
        '必须调用，MyBase.Initialize语句包含了一个自定义Smart Tags的所需要的所有信息
        MyBase.Initialize(component)
        '互相引用
        Me.MyControl = component
        ' The inner TB is exposed on the design surface as a child named "DSTextBox".
        Me.EnableDesignMode(Me.MyControl.TB, "DSTextBox")

    End Sub

    Private FilterAttributes() As String = {"Anchor", "AccessibleDescription", "AccessibleName", "AccessibleRole", _
         "AllowDrop", "BackColor", "BackgroundImage", "BackgroundImageLayout", "BorderStyle", "CausesValidation", "ContextMenuStrip", _
         "Cursor", "Dock", "DockPadding", "Enabled", "FlatStyle", "Font", "ForeColor", "ImeMode", "Location", "Margin", "MaximumSize", "MinimumSize", _
         "Padding", "RightToLeft", "Size", "Tag", "TextAlign", "UseVisualStyleBackColor", "Visible"}

    '设计器里不显示 FilterAttributes 中的属性
    Protected Overrides Sub PostFilterProperties(ByVal properties As System.Collections.IDictionary)
        ' The base class builds the property list first, so the removals below apply to its final
        ' contents.
        MyBase.PostFilterProperties(properties)
        For Each 属性 As String In FilterAttributes
            ' IDictionary.Remove ignores missing keys, so listed names the control lacks cause no
            ' error.
            properties.Remove(属性)
        Next
    End Sub

End Class
