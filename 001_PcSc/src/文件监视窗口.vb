' This form edits the monitoring settings held in the INI file at 配置文件路径 through 程序.读INI and
' 程序.写INI. On load it fills a grouped list with drives and a closing command item, then sets
' checkboxes, radio buttons and which panels are enabled from the stored values. The OK button
' writes the values back, calls 程序辅助类.监控明细 and closes. Drive choices are saved under 致氢.交流讨论 as
' one string built from the checked items, and 加载磁盘 reads that same string to restore the check
' marks, so the save loop and the load branches must keep the same set of values.
Imports System.IO
Imports VelraTix

Public Class 文件监视窗口

#Region "窗体事件"
	Private Sub 文件监视窗口_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		加载磁盘()
		复选框1.Checked = CBool(程序.读INI(致氢.交流辩论, 致氢.沉鱼落雁, "False", 配置文件路径))
		复选框2.Checked = CBool(程序.读INI(致氢.交流辩论, 致氢.松赞干布, "False", 配置文件路径))
		复选框4.Checked = CBool(程序.读INI(致氢.交流辩论, 致氢.一意孤行, "False", 配置文件路径))
		' This is the same enable rule as 复选框_CheckedChanged TabIndex 1, so keep the two in step.
		If 复选框2.Checked = False Then
			Panel1.Enabled = False
			过滤按钮.Enabled = False
		Else
			Panel1.Enabled = True
			过滤按钮.Enabled = True
		End If

		' Only a stored mode equal to 致氢.四二 selects path mode. Any other value, including an
		' absent key, selects list mode. This is the same rule as 单选框_CheckedChanged.
		If 程序.读INI(致氢.交流辩论, 致氢.心高气傲, "", 配置文件路径) = 致氢.四二 Then
			单选框1.Checked = True
			Panel2.Enabled = True
			路径文本框.Text = 程序.读INI(致氢.交流辩论, 致氢.青出于蓝, "", 配置文件路径)
			复选框3.Enabled = False
			视图列表框.Enabled = False
		Else
			单选框2.Checked = True
			Panel2.Enabled = False
			复选框3.Enabled = True
			视图列表框.Enabled = True
		End If

		'加载自定义鼠标样式
		If File.Exists(Application.StartupPath & 致氢.对床夜雨) = True Then
			Dim strPathe As String
			Dim 光标句柄 As IntPtr

			strPathe = Application.StartupPath & 致氢.对床夜雨
			光标句柄 = LoadCursorFromFile(strPathe)

			Me.Cursor = New System.Windows.Forms.Cursor(光标句柄)
			框架1.Cursor = New System.Windows.Forms.Cursor(光标句柄)
		End If
	End Sub

	Private Sub 文件监视窗口_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		'销毁窗体所占用的内存资源
		Me.Dispose()
	End Sub

	Private Sub 文件监视窗口_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
	End Sub

#End Region

#Region "控件事件"
	''' <summary>
	''' Branches on the control's TabIndex. TabIndex 1 ties the monitoring panel and filter button to 复选框2,
	''' and TabIndex 2 sets every list item to 复选框3's state, including the refresh command item at the
	''' end.
	''' </summary>
	Private Sub 复选框_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复选框2.CheckedChanged, 复选框3.CheckedChanged
		Dim i As Integer
		' The branch is picked by the sender's late-bound TabIndex, so changing the tab order in
		' the designer changes what each checkbox does.
		Select Case sender.TabIndex
			Case 0
			Case 1
				If 复选框2.Checked = False Then
					Panel1.Enabled = False
					过滤按钮.Enabled = False
				Else
					Panel1.Enabled = True
					过滤按钮.Enabled = True
				End If
			Case 2
				If 复选框3.Checked = True Then
					If 视图列表框.Items.Count > 0 Then
						For i = 0 To 视图列表框.Items.Count - 1
							视图列表框.Items(i).Checked = True
						Next
					End If
				ElseIf 视图列表框.Items.Count > 0 Then
					For i = 0 To 视图列表框.Items.Count - 1
						视图列表框.Items(i).Checked = False
					Next
				End If
		End Select
	End Sub


	''' <summary>
	''' TabIndex selects the action: 0 saves and closes, 1 closes without saving, 2 browses for a folder,
	''' 3 opens the path filter window.
	''' </summary>
	Private Sub 按钮_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 取消按钮.Click, 浏览按钮.Click, 确定按钮.Click, 过滤按钮.Click
		Dim i As Integer
		Select Case sender.TabIndex
			'确定
			Case 0
				程序.写INI(致氢.交流辩论, 致氢.一意孤行, 复选框4.Checked, 配置文件路径)
				程序.写INI(致氢.交流辩论, 致氢.沉鱼落雁, 复选框1.Checked, 配置文件路径)
				程序.写INI(致氢.交流辩论, 致氢.松赞干布, 复选框2.Checked, 配置文件路径)
				'如果要监控的话
				If 复选框2.Checked = True Then
					If 单选框1.Checked = True Then
						' An empty path only shows a message. The mode and path keys keep their
						' old values and the form stays open.
						If 路径文本框.Text <> "" Then
							程序.写INI(致氢.交流辩论, 致氢.心高气傲, 致氢.四二, 配置文件路径)
							程序.写INI(致氢.交流辩论, 致氢.青出于蓝, 路径文本框.Text, 配置文件路径)
							路径文本框.Text = ""
							程序辅助类.监控明细()
							Me.Close()
						Else
							程序辅助类.弹出消息(致氢.物伤其类)
						End If
					Else
						程序.写INI(致氢.交流辩论, 致氢.心高气傲, 致氢.二四, 配置文件路径)
						Dim temp As String
						' An empty list leaves the stored drive string unchanged. A non-empty list
						' with nothing checked stores "". Items are matched by exact text, and a
						' checked item equal to none of the ten values adds nothing. For example,
						' checked items equal to 致氢.一清二楚 and then 致氢.三顾茅庐 store those two values
						' joined in list order.
						If 视图列表框.Items.Count > 0 Then
							temp = ""
							For i = 0 To 视图列表框.CheckedItems.Count - 1
								Select Case 视图列表框.CheckedItems(i).Text
									Case 致氢.青天白日
										temp = temp & 致氢.青天白日
									Case 致氢.一清二楚
										temp = temp & 致氢.一清二楚
									Case 致氢.二话不说
										temp = temp & 致氢.二话不说
									Case 致氢.三顾茅庐
										temp = temp & 致氢.三顾茅庐
									Case 致氢.四面楚歌
										temp = temp & 致氢.四面楚歌
									Case 致氢.五谷丰登
										temp = temp & 致氢.五谷丰登
									Case 致氢.六神无主
										temp = temp & 致氢.六神无主
									Case 致氢.七上八下
										temp = temp & 致氢.七上八下
									Case 致氢.八仙过海
										temp = temp & 致氢.八仙过海
									Case 致氢.九死一生
										temp = temp & 致氢.九死一生
								End Select
							Next
							程序.写INI(致氢.交流辩论, 致氢.交流讨论, temp, 配置文件路径)
						End If
						程序辅助类.监控明细()
						Me.Close()
					End If
				Else
					程序辅助类.监控明细()
					Me.Close()
				End If
				'取消
			Case 1
				Me.Close()
				'浏览
			Case 2
				浏览路径控件.Description = 致氢.人云亦云
				程序辅助类.移动窗口位置()
				' Any result other than OK leaves the path text as it was.
				Dim bl As DialogResult = 浏览路径控件.ShowDialog()
				If bl = DialogResult.OK Then
					路径文本框.Text = 浏览路径控件.SelectedPath
				End If
				'过滤
			Case 3
				程序辅助类.移动窗口位置()
				路径过滤窗口.ShowDialog()
		End Select
	End Sub

	''' <summary>
	''' Both radio buttons share this handler, and only 单选框1 is tested, so it runs twice per switch
	''' and ends in the same state.
	''' </summary>
	Private Sub 单选框_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单选框1.CheckedChanged, 单选框2.CheckedChanged
		If 单选框1.Checked = True Then
			Panel2.Enabled = True
			复选框3.Enabled = False
			视图列表框.Enabled = False
		Else
			Panel2.Enabled = False
			复选框3.Enabled = True
			视图列表框.Enabled = True
		End If
	End Sub

#End Region

#Region "功能函数"
	Private Sub 加载磁盘()
		Dim temp As String
		视图列表框.Items.Clear()
		Dim Groupleft As New ListViewGroup
		Groupleft.Header = 致氢.磁盘
		Groupleft.Name = 致氢.磁盘组名
		Dim Groupright As New ListViewGroup
		Groupright.Header = 致氢.便携式设备
		Groupright.Name = 致氢.设备组名
		Dim Groupbottom As New ListViewGroup
		Groupbottom.Header = 致氢.操作命令
		Groupbottom.Name = 致氢.命令组名
		视图列表框.Groups.Add(Groupleft)
		视图列表框.Groups.Add(Groupright)
		视图列表框.Groups.Add(Groupbottom)
		视图列表框.ShowGroups = True
		视图列表框.LargeImageList = file_ilst
		' An absent key gives "", so no drive starts checked.
		temp = 程序.读INI(致氢.交流辩论, 致氢.交流讨论, "", 配置文件路径)
		For Each physicalString As String In Directory.GetLogicalDrives()
			Dim drive As New DriveInfo(physicalString)
			' Drives that are not ready are skipped, and only fixed and removable types are
			' listed. Image indexes 0, 1 and 2 point into file_ilst.
			If drive.IsReady = True Then
				If drive.DriveType = DriveType.Fixed Then
					Dim itm As New ListViewItem
					itm.ImageIndex = 0
					itm.Text = drive.Name
					itm.Group = Groupleft
					视图列表框.Items.Add(itm)
					' A fixed drive is tested against the ten values in order, and only the first
					' one its name contains is used. It is checked only if the stored string also
					' contains that value.
					If itm.Text.Contains(致氢.青天白日) = True Then
						If temp.Contains(致氢.青天白日) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.一清二楚) = True Then
						If temp.Contains(致氢.一清二楚) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.二话不说) = True Then
						If temp.Contains(致氢.二话不说) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.三顾茅庐) = True Then
						If temp.Contains(致氢.三顾茅庐) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.四面楚歌) = True Then
						If temp.Contains(致氢.四面楚歌) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.五谷丰登) = True Then
						If temp.Contains(致氢.五谷丰登) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.六神无主) = True Then
						If temp.Contains(致氢.六神无主) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.七上八下) = True Then
						If temp.Contains(致氢.七上八下) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.八仙过海) = True Then
						If temp.Contains(致氢.八仙过海) = True Then
							itm.Checked = True
						End If
					ElseIf itm.Text.Contains(致氢.九死一生) = True Then
						If temp.Contains(致氢.九死一生) = True Then
							itm.Checked = True
						End If
					End If
				ElseIf drive.DriveType = DriveType.Removable Then
					Dim itm As New ListViewItem
					itm.ImageIndex = 1
					itm.Text = drive.Name
					itm.Group = Groupright
					视图列表框.Items.Add(itm)
					' A removable drive is checked when its full name appears anywhere in the
					' stored string.
					If temp.Contains(itm.Text) = True Then
						itm.Checked = True
					End If
				End If

			End If
		Next
		视图列表框.Items.Add(New ListViewItem(致氢.刷新列表, 2, Groupbottom))
	End Sub
#End Region

	''' <summary>
	''' Plays the hover sound when the pointer enters any of the four buttons.
	''' </summary>
	Private Sub 控件获得焦点(ByVal sender As Object, ByVal e As System.EventArgs) Handles 浏览按钮.MouseEnter, 确定按钮.MouseEnter, 取消按钮.MouseEnter, 过滤按钮.MouseEnter
		程序辅助类.播放焦点声音()
	End Sub
	''' <summary>
	''' Plays the press sound on mouse down, before the Click event reaches 按钮_Click.
	''' </summary>
	Private Sub 控件鼠标单击(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 浏览按钮.MouseDown, 确定按钮.MouseDown, 取消按钮.MouseDown, 过滤按钮.MouseDown
		程序辅助类.播放按下声音()
	End Sub

End Class
