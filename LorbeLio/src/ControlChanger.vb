''' <summary>
''' Channel lists for an DALSAVEL-S audio board. The board number picks the list: 1 analog in/out, 2
''' analog output, 3 Dante, and any other value throws NotImplementedException.
''' </summary>
Public Class FDXSSeriesEmbeddedAudio
	Implements IEmbeddedAudio

	''' <summary>
	''' Boards other than 0 reach GetChannelPairs below, so a board outside 0 to 3 makes this getter
	''' throw NotImplementedException. Board 0 is caught first and yields 0.
	''' </summary>
	Public ReadOnly Property OutputCountMax As Integer Implements IEmbeddedAudio.OutputCountMax
		Get
			If AudioSlotBoard = 0 Then
				Return 0
			End If
			Return GetChannelPairs.Count
		End Get
	End Property
	Private Property AudioSlotBoard As Integer
	Public Sub New(audioBoard As Integer)
		AudioSlotBoard = audioBoard
	End Sub

	''' <summary>
	''' Returns the list position of a channel number, for example board 3 and parameter 505: the
	''' Dante list holds 501 at index 0, so the result is 4.
	''' </summary>
	Public Function ConvertOutputParameterToIndex(outputParameter As Integer) As Integer Implements IEmbeddedAudio.ConvertOutputParameterToIndex
		Dim list As List(Of KeyValuePair(Of String, Integer)) = GetChannelPairs()
		' A number not in the current board's list raises ArgumentException rather than letting
		' First fail.
		If Not list.Any(Function(s) s.Value = outputParameter) Then
			Throw New ArgumentException
		End If
		Return list _
			.Select(Function(s, index) New KeyValuePair(Of Integer, Integer)(s.Value, index)) _
			.First(Function(s) s.Key = outputParameter).Value
	End Function

	Public Function ConvertIndexToOutputParameter(index As Integer) As Integer Implements IEmbeddedAudio.ConvertIndexToOutputParameter
		' Reverse of ConvertOutputParameterToIndex: index 1 on board 1 gives 302. An index past
		' the list end throws ArgumentOutOfRangeException from the List indexer.
		Return GetChannelPairs.Item(index).Value
	End Function

	''' <summary>
	''' A new list is built on every call, so callers can change the returned list without affecting
	''' later calls. The conversion methods and OutputCountMax all depend on this dispatch.
	''' </summary>
	Public Function GetChannelPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetChannelPairs
		If AudioSlotBoard = 1 Then
			Return GetAnalogInOutKeyValuePairList()
		ElseIf AudioSlotBoard = 2 Then
			Return GetAnalogOutputKeyValuePairList()
		ElseIf AudioSlotBoard = 3 Then
			Return GetDanteKeyValuePairList()
		Else
			Throw New NotImplementedException
		End If
	End Function

	Private Function GetAnalogInOutKeyValuePairList() As List(Of KeyValuePair(Of String, Integer))
		Dim result As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))
		Dim analogInOutCount As Integer = 4 '本来取得できるが仮置き
		Dim startNumber As Integer = 300    'FDXなら200：DALSAVEL-Sなら300
		' Values start one above the base, so board 1 gives 301 to 304.
		For outChannel As Integer = 1 To analogInOutCount
			Dim key = $"{My.Resources.Analog} {My.Resources.STR_OUT}{outChannel}"
			Dim value = startNumber + outChannel
			result.Add(New KeyValuePair(Of String, Integer)(key, value))
		Next
		Return result
	End Function

	Private Function GetAnalogOutputKeyValuePairList() As List(Of KeyValuePair(Of String, Integer))
		Dim result As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))
		Dim analogOutputCount As Integer = 12 '本来取得できるが仮置き
		Dim startNumber As Integer = 300    'FDXなら200：DALSAVEL-Sなら300
		' Same labels and numbering as the board 1 list, only longer: 301 to 312.
		For outChannel As Integer = 1 To analogOutputCount
			Dim key = $"{My.Resources.Analog} {My.Resources.STR_OUT}{outChannel}"
			Dim value = startNumber + outChannel
			result.Add(New KeyValuePair(Of String, Integer)(key, value))
		Next
		Return result
	End Function

	Private Function GetDanteKeyValuePairList() As List(Of KeyValuePair(Of String, Integer))
		Dim result As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))
		Dim danteCount As Integer = 32 '本来取得できるが仮置き
		Dim startNumber As Integer = 500    'FDXなら400：DALSAVEL-Sなら500
		' Dante outputs use their own base, giving 501 to 532, so they never collide with the
		' analog range.
		For outChannel As Integer = 1 To danteCount
			Dim key = $"Dante {My.Resources.STR_OUT}{outChannel}"
			Dim value = startNumber + outChannel
			result.Add(New KeyValuePair(Of String, Integer)(key, value))
		Next
		Return result
	End Function

	Public Function GetSelectVideoOutputEmbeddedAudioPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetSelectVideoOutputEmbeddedAudioPairs
		Dim result As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))
		Dim analogInOutCount As Integer = 4 '本来取得できるが仮置き
		Dim danteCount As Integer = 32 '本来取得できるが仮置き
		' Only the first slot's entry of AudioWearing is read.
		Dim audioWearing = gStatus.AudioWearing(0)
		' The digital entry with value 0 always comes first. Any AudioWearing value other than 1
		' or 3 leaves it as the only choice.
		result.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_DIGITAL, 0))
		If audioWearing = 1 Then
			Dim startNumber As Integer = 300    'FDXなら200：DALSAVEL-Sなら300
			For inChannel As Integer = 1 To analogInOutCount
				Dim key = $"{My.Resources.Analog} {My.Resources.STR_IN}{inChannel}"
				Dim value = startNumber + inChannel
				result.Add(New KeyValuePair(Of String, Integer)(key, value))
			Next
		ElseIf audioWearing = 3 Then
			Dim startNumber As Integer = 500    'FDXなら400：DALSAVEL-Sなら500
			For inChannel As Integer = 1 To danteCount
				Dim key = $"Dante {My.Resources.STR_IN}{inChannel}"
				Dim value = startNumber + inChannel
				result.Add(New KeyValuePair(Of String, Integer)(key, value))
			Next
		End If
		Return result
	End Function

	Public Function GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs() As List(Of KeyValuePair(Of String, Integer)) Implements IEmbeddedAudio.GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs
		Dim result As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))

		For inputChannel As Integer = 1 To gInputChannelMax
			' Channels are grouped four to a slot. For example, input 6 gives Fix(5 / 4) = 1, so
			' it is listed only when InWearing(1) is 1 or more.
			If gStatus.InWearing(Fix((inputChannel - 1) / 4)) >= 1 Then
				Dim key = $"{My.Resources.STR_IN}{inputChannel}"
				Dim value = inputChannel
				result.Add(New KeyValuePair(Of String, Integer)(key, value))
			End If
		Next

		' Outputs are offset by 100 so their values differ from inputs. Input 5 becomes 5, and
		' output 5 becomes 105.
		Dim startNumber As Integer = 100
		For outputChannel As Integer = 1 To gOutputChannelMax
			If gStatus.OutWearing(Fix((outputChannel - 1) / 4)) >= 1 Then
				Dim key = $"{My.Resources.STR_OUT}{outputChannel}"
				Dim value = startNumber + outputChannel
				result.Add(New KeyValuePair(Of String, Integer)(key, value))
			End If
		Next
		Return result
	End Function

	''' <summary>
	''' Depends only on the board argument, not on AudioSlotBoard. The counts 4, 12 and 32 must
	''' match the loop lengths of the three list builders above.
	''' </summary>
	Public Function GetOutputCount(board As Integer) As Integer Implements IEmbeddedAudio.GetOutputCount
		If board = 1 Then
			Return 4
		ElseIf board = 2 Then
			Return 12
		ElseIf board = 3 Then
			Return 32
		Else
			Throw New NotImplementedException
		End If
	End Function

End Class

Public Class ControlDisplayAdapter
	''' <summary>
	''' Set only by Subscribe. Calling either Adapt overload before Subscribe leaves it Nothing, and
	''' the loop then fails with a NullReferenceException.
	''' </summary>
	Private TargetForm As Form
	Public Sub New()
	End Sub

	Public Sub Adapt(oldMachineName As String, newMachineName As String)
		' Only top-level controls are walked here. Nested controls are reached through the
		' recursion in the per-model methods.
		For Each control In TargetForm.Controls
			AdaptToControl(control)
		Next
	End Sub
	''' <summary>
	''' Same walk as the two-argument overload.
	''' </summary>
	Public Sub Adapt()
		For Each control In TargetForm.Controls
			AdaptToControl(control)
		Next
	End Sub

	Public Sub Subscribe(form As Form)
		TargetForm = form
		' Each call adds another handler, so subscribing twice makes every name change run Adapt
		' twice.
		AddHandler GIVMachineNameChanged, AddressOf Adapt
	End Sub

	Private Sub AdaptToControl(control As Control)
		' Machine names containing "DALSAVEL-S" turn Value text into Key text. All others turn Key text
		' into Value text, so switching models moves labels back and forth.
		If 0 <= stGIVMachineName.IndexOf("DALSAVEL-S") Then
			' The machine name is checked again for every control, including each child reached by
			' recursion.
			Call AdaptToControlInDALSAVEL2Series(control)
		Else
			Call AdaptToControlInLorbeLio(control)
		End If
	End Sub

	Private Sub AdaptToControlInLorbeLio(control As Control)
		' Only control text is changed here. Grid headers and menus are changed only in the DALSAVEL-S
		' direction.
		Dim list As List(Of KeyValuePair(Of String, String)) = GetList()
		Dim labelText As String = control.Text
		' Forward lookup: "Aspect Ratio" becomes "Output Aspect". Text not found among the keys
		' stays as it is.
		If list.Any(Function(s) s.Key = labelText) Then
			Dim convertedText As String = list.First(Function(s) s.Key = labelText).Value
			control.Text = convertedText
		End If
		For Each controlChild In control.Controls
			' Children go back through AdaptToControl, so they follow the same machine-name branch
			' as their parent.
			AdaptToControl(controlChild)
		Next
	End Sub

	Private Sub AdaptToControlInDALSAVEL2Series(control As Control)
		Dim list As List(Of KeyValuePair(Of String, String)) = GetList()
		Dim labelText As String = control.Text
		' Reverse lookup: "Output Aspect" becomes "Aspect Ratio".
		If list.Any(Function(s) s.Value = labelText) Then
			Dim convertedText As String = list.First(Function(s) s.Value = labelText).Key
			control.Text = convertedText
		End If
		For Each controlChild In control.Controls
			AdaptToControl(controlChild)
		Next
		' A grid's column headers are not child controls, so they need their own pass.
		If TypeOf (control) Is DataGridView Then
			Dim dataGridView As DataGridView = control
			AdaptToDataGridViewInDALSAVEL2Series(dataGridView)
		End If
		' Menu items are not child controls either, so the menu strip is handled separately.
		If TypeOf (control) Is MenuStrip Then
			Dim menuStrip As MenuStrip = control
			AdaptToToolStripInDALSAVEL2Series(menuStrip)
		End If
	End Sub

	Private Sub AdaptToDataGridViewInDALSAVEL2Series(dataGridView As DataGridView)
		Dim list As List(Of KeyValuePair(Of String, String)) = GetList()
		' Header lookup works the same way as control text: a value found in the list is replaced
		' by its key.
		For Each column As DataGridViewColumn In dataGridView.Columns
			Dim labelText As String = column.HeaderText
			If list.Any(Function(s) s.Value = labelText) Then
				Dim convertedText As String = list.First(Function(s) s.Value = labelText).Key
				column.HeaderText = convertedText
			End If
		Next
	End Sub

	Private Sub AdaptToToolStripInDALSAVEL2Series(menuStrip As MenuStrip)
		Dim list As List(Of KeyValuePair(Of String, String)) = GetList()
		' Each top-level item is cast to ToolStripMenuItem as it is read, so every item in the
		' strip must be of that type.
		For Each item As ToolStripMenuItem In menuStrip.Items
			Dim labelText As String = item.Text
			If list.Any(Function(s) s.Value = labelText) Then
				Dim convertedText As String = list.First(Function(s) s.Value = labelText).Key
				item.Text = convertedText
			End If
			' Sub-items are converted after their parent item.
			AdaptToToolStripItenmInDALSAVEL2Series(item)
		Next
	End Sub

	Private Sub AdaptToToolStripItenmInDALSAVEL2Series(item As ToolStripMenuItem)
		Dim list As List(Of KeyValuePair(Of String, String)) = GetList()
		For Each itemChild In item.DropDownItems
			' The type check skips entries in a drop-down that are not menu items. Nested menus
			' are handled by recursing to any depth.
			If TypeOf (itemChild) Is ToolStripMenuItem Then
				Dim toolStripMenuItem As ToolStripMenuItem = itemChild
				Dim labelText As String = toolStripMenuItem.Text
				If list.Any(Function(s) s.Value = labelText) Then
					Dim convertedText As String = list.First(Function(s) s.Value = labelText).Key
					toolStripMenuItem.Text = convertedText
				End If
				AdaptToToolStripItenmInDALSAVEL2Series(itemChild)
			End If

		Next
	End Sub

	''' <summary>
	''' Keys are DALSAVEL-S labels and values are the labels of other models. "Resolution" appears twice.
	''' Going from key to value, First picks "Output Resolution". Going from value to key, both
	''' "Output Resolution" and "EDID Data" become "Resolution".
	''' </summary>
	Private Function GetList() As List(Of KeyValuePair(Of String, String))
		' The list is rebuilt on every call and searched from the start, so the first matching
		' pair decides the result.
		Dim result As List(Of KeyValuePair(Of String, String)) = New List(Of KeyValuePair(Of String, String))
		result.Add(New KeyValuePair(Of String, String)("Resolution", "Output Resolution"))
		result.Add(New KeyValuePair(Of String, String)("Aspect Ratio", "Output Aspect"))
		result.Add(New KeyValuePair(Of String, String)("HotPlug Mask", "Hot Plug Off Mask"))
		result.Add(New KeyValuePair(Of String, String)("Image Position", "Output Position"))
		result.Add(New KeyValuePair(Of String, String)("Image Size", "Output Size"))
		result.Add(New KeyValuePair(Of String, String)("Image H Position", "Output H Position"))
		result.Add(New KeyValuePair(Of String, String)("Image H Size", "Output H Size"))
		result.Add(New KeyValuePair(Of String, String)("Image V Size", "Output V Size"))
		result.Add(New KeyValuePair(Of String, String)("Background Color", "Output Background"))
		result.Add(New KeyValuePair(Of String, String)("No Input Monioring", "Signal Check"))
		result.Add(New KeyValuePair(Of String, String)("HDCP Input Mode", "Input HDCP"))
		result.Add(New KeyValuePair(Of String, String)("Resolution", "EDID Data"))
		result.Add(New KeyValuePair(Of String, String)("CH.For External Mode", "External CH"))
		result.Add(New KeyValuePair(Of String, String)("Button Lock", "Keylock"))
		Return result
	End Function

End Class
