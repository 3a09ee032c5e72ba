' Loads conversion profiles from an embedded XML resource into two parallel arrays, one with the
' working and default encoder values and one with the profile's raw text, then fills the profile
' combo box on the settings form with their names. Init_Format must run before anything reads
' mySetting or myInitSetting, because both arrays stay unsized until it does. The module also
' holds shared conversion state: the task table myConvertParm, counters, the selected row and the
' column positions of the conversion list. Extension lists at the end sort input files, and
' isAudio tests a name against the audio list.
Imports System.ComponentModel
Imports System.Xml
Imports System.Text
Imports System.IO

Module FuncConvert
	''*****include VideoConvert setting information*******************
	Public Enum _ImageIndex
		'Defines the images used on each item and
		'the subitems of the ListView.
		Image_Waitting = 0
		Image_Converting1 = 1
		Image_Converting2 = 2
		Image_Error = 3
		Image_Complete = 4
	End Enum
	''*******************************
	Dim formatXML As New XmlDocument
	''' <summary>
	''' One entry per FormatInfo node, in document order, so index i here matches index i in
	''' myInitSetting and item i in the profile combo box.
	''' </summary>
	Public mySetting() As ConvertSetting
	''' <summary>
	''' Keeps the text read straight from each FormatInfo element, while mySetting takes most
	''' encoder values from its EncParam child instead.
	''' </summary>
	Public myInitSetting() As InitSetting
	''*******************************
	Private Node As System.Xml.XmlNodeList
	Public Sub Init_Format()
		Try
			' The resource is found by its manifest name; any exception in this method goes to the
			' Catch below and is logged.
			Dim stream As System.IO.Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("VideoConvert.Format.xml")
			formatXML.Load(stream)
			stream.Close()
			Node = formatXML.DocumentElement.SelectNodes("FormatInfo")
			' ReDim to Count - 1 gives exactly Count slots; with no FormatInfo nodes the upper
			' bound is -1, the arrays are empty and the loop body never runs.
			ReDim Preserve mySetting(Node.Count - 1)
			ReDim Preserve myInitSetting(Node.Count - 1)
			Dim i As Short

			For i = 0 To Node.Count - 1
				mySetting(i) = New ConvertSetting
				myInitSetting(i) = New InitSetting
				Dim tmpNode As System.Xml.XmlNode = Node.Item(i)
				' Display name joins the name and the format attribute, e.g. Name "Sample" with
				' Format ".mp4" gives "Sample (.mp4)".
				mySetting(i).Setting_Name = tmpNode("Name").InnerText.Trim & " (" & tmpNode.Attributes("Format").Value & ")"
				mySetting(i).Setting_Description = tmpNode("Description").InnerText.Trim
				' Convert.ToInt16 throws on a non-numeric CategoryID, which ends the whole load in
				' the Catch.
				mySetting(i).Setting_Category = Convert.ToInt16(tmpNode.Attributes("CategoryID").Value.Trim)
				' Every dot is removed, so ".mp4" becomes "mp4".
				mySetting(i).Setting_ExtName = tmpNode.Attributes("Format").Value.Trim.Replace(".", "")
				mySetting(i).Setting_NoVideo = tmpNode("NoVideo").InnerText.Trim
				mySetting(i).Setting_NoAudio = tmpNode("NoAudio").InnerText.Trim
				' Each Setting value is also copied into a matching Default field, so the value as
				' loaded from the resource is kept apart from the working one.
				mySetting(i).Setting_DefaultNoVideo = mySetting(i).Setting_NoVideo
				mySetting(i).Setting_DefaultNoAudio = mySetting(i).Setting_NoAudio
				' EncParam supplies the encoder values; if it is missing, subNode is Nothing and
				' the first lookup on it throws.
				Dim subNode As System.Xml.XmlNode = Node.Item(i).SelectSingleNode("EncParam")

				'*********************video encoder*****************************************
				myInitSetting(i).Setting_VideoEncoder = tmpNode("VideoEncoder").InnerText.Trim
				mySetting(i).Setting_VideoEncoder = subNode("VideoEncoder").InnerText.Trim
				mySetting(i).Default_VideoEncoder = mySetting(i).Setting_VideoEncoder
				'*********************************************************************************

				'*****************Get default video resolution**************
				myInitSetting(i).Setting_VideoResolution = tmpNode("VideoResolution").InnerText.Trim
				' Three cases on the profile's VideoResolution text: empty, something other than
				' "Auto", or exactly "Auto"; empty and "Auto" both give 0 by 0, and 0 marks
				' automatic size as the inline notes show.
				If myInitSetting(i).Setting_VideoResolution = "" Then
					mySetting(i).Setting_VideoWidth = 0
					mySetting(i).Setting_VideoHeight = 0
					mySetting(i).Default_VideoWidth = 0
					mySetting(i).Default_VideoHeight = 0

				ElseIf (myInitSetting(i).Setting_VideoResolution <> "Auto") Then
					' Only this branch reads Width and Height from EncParam; if either is "Auto"
					' both become 0, e.g. Width 640 with Height Auto gives 0 and 0.
					Dim resWidth As String = subNode("Width").InnerText.Trim
					Dim resHeight As String = subNode("Height").InnerText.Trim
					If resWidth = "Auto" Or resHeight = "Auto" Then
						resWidth = 0 '"Auto"
						resHeight = 0 '"Auto"
					End If

					mySetting(i).Setting_VideoWidth = resWidth
					mySetting(i).Setting_VideoHeight = resHeight
					mySetting(i).Default_VideoWidth = resWidth
					mySetting(i).Default_VideoHeight = resHeight
				Else
					mySetting(i).Setting_VideoWidth = 0 '"Auto"
					mySetting(i).Setting_VideoHeight = 0 '"Auto"
					mySetting(i).Default_VideoWidth = 0 '"Auto"
					mySetting(i).Default_VideoHeight = 0 '"Auto"
				End If
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default video aspect**************
				myInitSetting(i).Setting_VideoAspect = tmpNode("VideoAspect").InnerText.Trim
				mySetting(i).Setting_VideoAspect = mySplit(myInitSetting(i).Setting_VideoAspect)
				mySetting(i).Default_VideoAspect = mySetting(i).Setting_VideoAspect
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default video framerate**************
				myInitSetting(i).Setting_VideoFrameRate = tmpNode("VideoFrameRate").InnerText.Trim
				mySetting(i).Setting_VideoFrameRate = subNode("VideoFrameRate").InnerText.Trim
				mySetting(i).Default_FrameRate = mySetting(i).Setting_VideoFrameRate
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default video bitrate**************
				myInitSetting(i).Setting_VideoBitRate = tmpNode("VideoBitrate").InnerText.Trim
				mySetting(i).Setting_VideoBitRate = subNode("VideoBitrate").InnerText.Trim
				mySetting(i).Default_VideoBitrate = mySetting(i).Setting_VideoBitRate
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default audio bitrate**************
				myInitSetting(i).Setting_AudioBitRate = tmpNode("AudioBitrate").InnerText.Trim
				mySetting(i).Setting_AudioBitRate = subNode("AudioBitrate").InnerText.Trim
				mySetting(i).Default_AudioBitrate = mySetting(i).Setting_AudioBitRate
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default audio samplerate**************
				myInitSetting(i).Setting_AudioSampleRate = tmpNode("AudioSampleRate").InnerText.Trim
				mySetting(i).Setting_AudioSampleRate = subNode("AudioSampleRate").InnerText.Trim
				mySetting(i).Default_SampleRate = mySetting(i).Setting_AudioSampleRate
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&

				'*****************Get default audio channel**************
				myInitSetting(i).Setting_AudioChannel = tmpNode("AudioChannels").InnerText.Trim
				mySetting(i).Setting_AudioChannel = subNode("AudioChannels").InnerText.Trim
				mySetting(i).Default_Channels = mySetting(i).Setting_AudioChannel
				''**************************************************************
				''&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&


				'*****************Get default audio encoder**************
				myInitSetting(i).Setting_AudioEncoder = tmpNode("AudioEncoder").InnerText.Trim
				mySetting(i).Setting_AudioEncoder = subNode("AudioEncoder").InnerText.Trim
				mySetting(i).Default_AudioEncoder = mySetting(i).Setting_AudioEncoder
				''**************************************************************
				tmpNode = Nothing
			Next

			' Names are added in array order, so a combo index can be used directly as an index
			' into mySetting.
			With frmConvertSetting.cbbProfile
				.BeginUpdate()
				.Items.Clear()
				For Each element As ConvertSetting In mySetting
					.Items.Add(element.Setting_Name)
				Next
				.EndUpdate()
			End With
		Catch ex As Exception
			' A failure stops at the failing profile: earlier entries stay filled, later slots
			' stay Nothing and the combo box is not filled.
			Log("Init formats error" & ex.Message, True)
		End Try
	End Sub
	Public Function mySplit(ByVal value As String) As String
		' Keeps only the text before the first comma, so "4:3,16:9" gives "4:3"; text with no
		' comma comes back whole, since Split always returns at least one element.
		Return Split(value, ",")(0)
	End Function

	''*******************************************************
	Public Function isAudio(ByVal fileName) As Boolean
		Dim i As Short
		' Scans extNameAudio in order and returns at the first suffix match; False when nothing
		' matches, including for an empty name.
		For i = 0 To UBound(extNameAudio)
			' The name is lowered first, so ".MP3" matches ".mp3".
			If CStr(fileName).ToLower.EndsWith(extNameAudio(i)) Then
				Return True
			End If
		Next
		Return False
	End Function
	''*****************************
	''*****include VideoConvert status information*******************

	Public SelectedItemIndex As Integer = -1

	Public ConvertID As Integer = 0

	Public TaskCount As Short = 0

	Public isConverting As Boolean = False

	Public ConvertMax As Short = 1024
	''' <summary>
	''' Declared with upper bound ConvertMax, so it holds 1025 slots, indexes 0 to 1024.
	''' </summary>
	Public myConvertParm(ConvertMax) As ConvertParm
	''' <summary>
	''' Shifts every column after the check column by one: status is 1, file name 2 and output file
	''' 7.
	''' </summary>
	Dim offset As Short = 1

	Public Position_Convert_Checked As Short = 0
	Public Position_Convert_Status As Short = 0 + offset
	Public Position_Convert_FileName As Short = 1 + offset
	Public Position_Convert_Size As Short = 2 + offset
	Public Position_Convert_Duration As Short = 3 + offset
	Public Position_Convert_StartTime As Short = 4 + offset
	Public Position_Convert_TrimmedLength As Short = 5 + offset
	Public Position_Convert_OutputFile As Short = 6 + offset
	''********************************************


	Public extNameAll() As String = New String() {".mp4", ".m4b", ".m4v", ".mp4v", ".3gp", ".3g2", _
	   ".mov", ".qt", ".ogm", ".ogg", ".flv", ".avi", ".mp3", ".wma", _
	   ".wav", ".aac", ".m4a", ".m4p", ".mpeg", ".mpg", ".dat", ".wmv", _
	   ".asf", ".vob", ".psp", ".vcd", ".mkv", ".swf", ".rmvb", ".dpg"}

	''' <summary>
	''' The list isAudio checks; entries are lowercase with a leading dot so they match the lowered
	''' file name.
	''' </summary>
	Public extNameAudio() As String = New String() {".mp3", ".wav", ".wma", _
	   ".amr", ".flac", ".m4p", ".aac", ".aiff"}

	''' <summary>
	''' Video extensions are kept separate from extNameAudio, so a name is tested against each list
	''' on its own.
	''' </summary>
	Public extNameVideo() As String = New String() {".mp4", ".m4b", ".m4v", ".mp4v", ".3gp", ".3g2", _
	  ".mov", ".qt", ".ogm", ".ogg", ".flv", ".avi", _
	  ".mpeg", ".mpg", ".dat", ".wmv", _
	  ".asf", "vob", "psp", ".vcd", ".mkv", ".swf", ".rmvb", ".dpg"}


	''****************************************
End Module
