''' <summary>
''' Holds one conversion preset as plain properties with no logic of its own: name, description,
''' category, extension, audio and video on/off flags, the chosen video and audio parameters, and a
''' second group of Default_ values. Every property only reads or writes its own backing field.
''' Nothing is validated, parsed or kept consistent between properties, so callers decide what each
''' string means and must keep related values in step themselves.
''' </summary>
Public Class ConvertSetting

    Private _Name As String
    Private _Description As String
    ''' <summary>
    ''' _Custom is a Short with no range check; whatever is set is returned unchanged.
    ''' </summary>
    Private _Custom As Short
    Private _ExtName As String
    Private _noVideo As Short '1表示无视频，0表示有
    Private _noAudio As Short '1表示无音频，0表示有
    Private _Category As FormatCat
    ''' <summary>
    ''' The default flags are separate fields from _noVideo and _noAudio, so setting Setting_NoVideo
    ''' never changes Setting_DefaultNoVideo, and the reverse holds too.
    ''' </summary>
    Private _defaultNoVideo As Short
    Private _defaultNoAudio As Short

    ''' <summary>
    ''' The Setting_ string fields have no initializer and start as Nothing, unlike the Default_
    ''' fields below, which start as empty strings. A fresh object therefore returns Nothing from
    ''' Setting_VideoWidth but an empty string from Default_VideoWidth.
    ''' </summary>
    Private _v_Resolution As String
    Private _v_VideoWidth As String
    Private _v_VideoHeight As String
    Private _v_FrameRate As String
    Private _v_Encoder As String
    Private _v_BitRate As String
    Private _v_Aspect As String

    Private _a_SampleRate As String
    Private _a_Channel As String
    Private _a_Encoder As String
    Private _a_BitRate As String
    ''' <summary>
    ''' These are the backing fields for the Default_ properties; each starts as String.Empty, so
    ''' readers of an untouched object get an empty string rather than Nothing.
    ''' </summary>
    Private _Width As String = String.Empty
    Private _Height As String = String.Empty
    Private _VideoBitrate As String = String.Empty
    Private _FrameRate As String = String.Empty
    Private _SampleRate As String = String.Empty
    Private _AudioBitrate As String = String.Empty
    Private _Channels As String = String.Empty
    Private _VideoEncoder As String = String.Empty
    Private _AudioEncoder As String = String.Empty
    ''' <summary>
    ''' Trimming an empty string still yields an empty string, so _Volume starts out the same as its
    ''' neighbours.
    ''' </summary>
    Private _Volume As String = String.Empty.Trim
    Private _Aspect As String = String.Empty


    ''' <summary>
    ''' The FormatCat value is stored and returned exactly as given, with no check against the other
    ''' settings.
    ''' </summary>
    Property Setting_Category() As FormatCat
        Get
            Return _Category
        End Get
        Set(ByVal Value As FormatCat)
            _Category = Value
        End Set
    End Property

    ''' <summary>
    ''' The extension text is stored exactly as given; no dot or case change is applied.
    ''' </summary>
    Property Setting_ExtName() As String
        Get
            Return _ExtName
        End Get
        Set(ByVal Value As String)
            _ExtName = Value
        End Set
    End Property

    Property Setting_DefaultNoVideo() As Short
        Get
            Return _defaultNoVideo
        End Get
        Set(ByVal Value As Short)
            _defaultNoVideo = Value
        End Set
    End Property
    Property Setting_DefaultNoAudio() As Short
        Get
            Return _defaultNoAudio
        End Get
        Set(ByVal Value As Short)
            _defaultNoAudio = Value
        End Set
    End Property


    ''' <summary>
    ''' Setting_NoVideo and Setting_NoAudio accept any Short; only 1 and 0 carry the meanings noted
    ''' on their fields, and any other value passes through untouched.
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
    Property Setting_Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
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
    ''' Setting_VideoResolution is independent of Setting_VideoWidth and Setting_VideoHeight;
    ''' writing one leaves the others as they were.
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
    ''' Setting_VideoAspect uses _v_Aspect, while Default_VideoAspect further down uses the separate
    ''' _Aspect field.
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

    ''' <summary>
    ''' Each Default_ property mirrors a Setting_ property but has its own field, so one preset can
    ''' hold both a chosen value and a default for the same parameter.
    ''' </summary>
    Property Default_VideoAspect() As String
        Get
            Return _Aspect
        End Get
        Set(ByVal value As String)
            _Aspect = value
        End Set
    End Property

    Property Default_VideoWidth() As String
        Get
            Return _Width
        End Get
        Set(ByVal value As String)
            _Width = value
        End Set
    End Property

    Property Default_VideoHeight() As String
        Get
            Return _Height
        End Get
        Set(ByVal value As String)
            _Height = value
        End Set
    End Property

    Property Default_VideoBitrate() As String
        Get
            Return _VideoBitrate
        End Get
        Set(ByVal value As String)
            _VideoBitrate = value
        End Set
    End Property

    Property Default_FrameRate() As String
        Get
            Return _FrameRate
        End Get
        Set(ByVal value As String)
            _FrameRate = value
        End Set
    End Property

    Property Default_SampleRate() As String
        Get
            Return _SampleRate
        End Get
        Set(ByVal value As String)
            _SampleRate = value
        End Set
    End Property

    Property Default_AudioBitrate() As String
        Get
            Return _AudioBitrate
        End Get
        Set(ByVal value As String)
            _AudioBitrate = value
        End Set
    End Property

    Property Default_Channels() As String
        Get
            Return _Channels
        End Get
        Set(ByVal value As String)
            _Channels = value
        End Set
    End Property

    ''' <summary>
    ''' Default_Volume has no Setting_ counterpart here; it is the only volume value this class
    ''' holds.
    ''' </summary>
    Property Default_Volume() As String
        Get
            Return _Volume
        End Get
        Set(ByVal value As String)
            _Volume = value
        End Set
    End Property

    Property Default_VideoEncoder() As String
        Get
            Return _VideoEncoder
        End Get
        Set(ByVal value As String)
            _VideoEncoder = value
        End Set
    End Property

    Property Default_AudioEncoder() As String
        Get
            Return _AudioEncoder
        End Get
        Set(ByVal value As String)
            _AudioEncoder = value
        End Set
    End Property

End Class
