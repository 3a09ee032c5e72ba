''' <summary>
''' Holds a smaller set of preset values than ConvertSetting: name, custom flag, extension, audio
''' and video on/off flags, and the chosen video and audio parameters. Each property only reads or
''' writes its own field. There is no category, no description and no Default_ group. Nothing is
''' validated, so every field starts as Nothing or 0 and then returns exactly what was last set.
''' </summary>
Public Class InitSetting

    Private _Name As String
    ''' <summary>
    ''' _Custom starts at 0 and holds any Short given to it, with no range check.
    ''' </summary>
    Private _Custom As Short
    Private _ExtName As String
    Private _noVideo As Short '1表示无视频，0表示有
    Private _noAudio As Short '1表示无音频，0表示有
    ''' <summary>
    ''' None of the string fields has an initializer, so every string property returns Nothing until
    ''' it is set.
    ''' </summary>
    Private _v_Resolution As String
    Private _v_VideoWidth As String
    Private _v_VideoHeight As String
    Private _v_FrameRate As String
    Private _v_Encoder As String
    Private _v_Aspect As String
    Private _v_BitRate As String
    Private _a_SampleRate As String
    Private _a_Channel As String
    Private _a_Encoder As String
    Private _a_BitRate As String




    Property Setting_ExtName() As String
        Get
            Return _ExtName
        End Get
        Set(ByVal Value As String)
            _ExtName = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting_NoVideo and Setting_NoAudio take any Short; only 1 and 0 carry the meanings noted on
    ''' their fields. Both start at 0, which means video and audio are present.
    ''' </summary>
    Property Setting_NoVideo() As Short
        Get
            Return _noVideo
        End Get
        Set(ByVal Value As Short)
            _noVideo = Value
        End Set
    End Property
    Property Setting_NoAudio() As Short
        Get
            Return _noAudio
        End Get
        Set(ByVal Value As Short)
            _noAudio = Value
        End Set
    End Property
    Property Setting_Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property

    Property Setting_Custom() As Short
        Get
            Return _Custom
        End Get
        Set(ByVal Value As Short)
            _Custom = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting_VideoResolution is not tied to Setting_VideoWidth or Setting_VideoHeight; each is
    ''' stored separately, and callers must keep them consistent.
    ''' </summary>
    Property Setting_VideoResolution() As String
        Get
            Return _v_Resolution
        End Get
        Set(ByVal Value As String)
            _v_Resolution = Value
        End Set
    End Property

    Property Setting_VideoWidth() As String
        Get
            Return _v_VideoWidth
        End Get
        Set(ByVal Value As String)
            _v_VideoWidth = Value
        End Set
    End Property

    Property Setting_VideoHeight() As String
        Get
            Return _v_VideoHeight
        End Get
        Set(ByVal Value As String)
            _v_VideoHeight = Value
        End Set
    End Property

    Property Setting_VideoFrameRate() As String
        Get
            Return _v_FrameRate
        End Get
        Set(ByVal Value As String)
            _v_FrameRate = Value
        End Set
    End Property

    Property Setting_VideoEncoder() As String
        Get
            Return _v_Encoder
        End Get
        Set(ByVal Value As String)
            _v_Encoder = Value
        End Set
    End Property

    ''' <summary>
    ''' These property names and types match the same-named ones on ConvertSetting. The two classes
    ''' share no base type, though, so values move between them only by assigning each property in
    ''' turn.
    ''' </summary>
    Public Property Setting_VideoAspect() As String
        Get
            Return _v_Aspect
        End Get
        Set(ByVal Value As String)
            _v_Aspect = Value
        End Set

    End Property


    Property Setting_VideoBitRate() As String
        Get
            Return _v_BitRate
        End Get
        Set(ByVal Value As String)
            _v_BitRate = Value
        End Set
    End Property

    Property Setting_AudioSampleRate() As String
        Get
            Return _a_SampleRate
        End Get
        Set(ByVal Value As String)
            _a_SampleRate = Value
        End Set
    End Property

    Property Setting_AudioChannel() As String
        Get
            Return _a_Channel
        End Get
        Set(ByVal Value As String)
            _a_Channel = Value
        End Set
    End Property

    Property Setting_AudioEncoder() As String
        Get
            Return _a_Encoder
        End Get
        Set(ByVal Value As String)
            _a_Encoder = Value
        End Set
    End Property

    Property Setting_AudioBitRate() As String
        Get
            Return _a_BitRate
        End Get
        Set(ByVal Value As String)
            _a_BitRate = Value
        End Set
    End Property


End Class
