''' <summary>
''' Device settings structure
''' </summary>
Public Class GalneNiaDeviceSettings
    ''' <summary>
    ''' Members take their values by position: Mute is 0, Low 1, Medium 2 and High 3. A new instance
    ''' holds Mute until AudioLevel is set, and inserting or reordering members renumbers every
    ''' member after the change.
    ''' </summary>
    Public Enum AudioStatus
        Mute
        Low
        Medium
        High
    End Enum
    ''' <summary>
    ''' Held as an Integer rather than a Boolean, so any value is accepted; the class gives no
    ''' meaning to nonzero values and checks nothing.
    ''' </summary>
    Private mGprsEnabled As Integer
    ''' <summary>
    ''' Typed as AudioStatus, but an enum field still takes any Integer cast to it, so a value
    ''' outside 0 to 3 can be stored.
    ''' </summary>
    Private mAudioLevel As AudioStatus
    ''' <summary>
    ''' This and the two wait times after it are plain Integers; no unit, range or ordering between
    ''' them is enforced here.
    ''' </summary>
    Private mScreensaverWaitTime As Integer
    Private mLCDoffWaitTime As Integer
    Private mShutDownWaitTime As Integer
    ''' <summary>
    ''' Like the other Integer options below, this is stored exactly as assigned, and a new instance
    ''' starts every Integer field at 0.
    ''' </summary>
    Private mRedLEDStatus As Integer
    Private mWeigandOutput As Integer
    Private mExitCardReaderOption As Integer
    ''' <summary>
    ''' Stored without a lower bound, so zero or a negative interval is kept as given.
    ''' </summary>
    Private mDoorLockOpenInterval As Integer
    Private mWeigandFormatLength As Integer
    Private mAntiPassback As Integer
    Private mMinPunchInterval As Integer
    ''' <summary>
    ''' No comparison uses MatchThreshold in this class; the class only carries the number.
    ''' </summary>
    Private mMatchThreshold As Integer
    ''' <summary>
    ''' The two String fields start as Nothing, not as an empty string, until their properties are
    ''' set.
    ''' </summary>
    Private mCardReaderType As String
    Private mDeviceId As String

    Public Property GprsEnabled() As Integer
        Get
            Return mGprsEnabled
        End Get
        Set(ByVal Value As Integer)
            mGprsEnabled = Value
        End Set
    End Property
    Public Property AudioLevel() As AudioStatus
        Get
            Return mAudioLevel
        End Get
        Set(ByVal Value As AudioStatus)
            mAudioLevel = Value
        End Set
    End Property
    Public Property ScreensaverWaitTime() As Integer
        Get
            Return mScreensaverWaitTime
        End Get
        Set(ByVal Value As Integer)
            mScreensaverWaitTime = Value
        End Set
    End Property
    Public Property LCDoffWaitTime() As Integer
        Get
            Return mLCDoffWaitTime
        End Get
        Set(ByVal Value As Integer)
            mLCDoffWaitTime = Value
        End Set
    End Property
    Public Property ShutDownWaitTime() As Integer
        Get
            Return mShutDownWaitTime
        End Get
        Set(ByVal Value As Integer)
            mShutDownWaitTime = Value
        End Set
    End Property
    Public Property RedLEDStatus() As Integer
        Get
            Return mRedLEDStatus
        End Get
        Set(ByVal Value As Integer)
            mRedLEDStatus = Value
        End Set
    End Property
    Public Property WeigandOutput() As Integer
        Get
            Return mWeigandOutput
        End Get
        Set(ByVal Value As Integer)
            mWeigandOutput = Value
        End Set
    End Property
    Public Property ExitCardReaderOption() As Integer
        Get
            Return mExitCardReaderOption
        End Get
        Set(ByVal Value As Integer)
            mExitCardReaderOption = Value
        End Set
    End Property
    Public Property DoorLockOpenInterval() As Integer
        Get
            Return mDoorLockOpenInterval
        End Get
        Set(ByVal Value As Integer)
            mDoorLockOpenInterval = Value
        End Set
    End Property
    Public Property WeigandFormatLength() As Integer
        Get
            Return mWeigandFormatLength
        End Get
        Set(ByVal Value As Integer)
            mWeigandFormatLength = Value
        End Set
    End Property
    Public Property AntiPassback() As Integer
        Get
            Return mAntiPassback
        End Get
        Set(ByVal Value As Integer)
            mAntiPassback = Value
        End Set
    End Property
    Public Property MinPunchInterval() As Integer
        Get
            Return mMinPunchInterval
        End Get
        Set(ByVal Value As Integer)
            mMinPunchInterval = Value
        End Set
    End Property
    Public Property MatchThreshold() As Integer
        Get
            Return mMatchThreshold
        End Get
        Set(ByVal Value As Integer)
            mMatchThreshold = Value
        End Set
    End Property
    Public Property CardReaderType() As String
        Get
            Return mCardReaderType
        End Get
        Set(ByVal Value As String)
            mCardReaderType = Value
        End Set
    End Property
    Public Property DeviceId() As String
        Get
            Return mDeviceId
        End Get
        Set(ByVal Value As String)
            mDeviceId = Value
        End Set
    End Property
End Class
