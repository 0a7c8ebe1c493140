''' <summary>
''' Result of a client call: the error type and its message.
''' </summary>
Public Class GalneNiaErrorClass
    ''' <summary>
    ''' Members take their values by position from 0, so ACCESS_DENIED is 0 and is what a new
    ''' GalneNiaErrorClass holds until errType is set. That is why every client method sets SUCCESS
    ''' first. Inserting or reordering members changes the number of every member after it.
    ''' </summary>
    Public Enum ErrorType
        ACCESS_DENIED
        FINGERPRINT_EXISTS
        FINGERPRINT_DOESNOT_EXIST
        FINGER_FULL
        FP_LIMIT_REACHED
        FUNCTION_EXISTS
        FUNCTION_DOESNOT_EXIST
        GROUP_EXISTS
        GROUP_DOESNOT_EXIST
        CARD_EXISTS
        CARD_DOESNOT_EXIST
        INPUTERROR
        INVALID_INPUT
        NORECODRFOUND
        QUERYERROR
        SUCCESS
        SYSTEM_BUSY
        UNKNOWNEROR
        USER_EXISTS
        USER_LIMIT_REACHED
        USER_DOESNOT_EXIST
        USER_PIC_EXISTS
        USER_PIC_DOESNOT_EXIST
        BULK_INSERTION_ERROR
        CONNECTION_ERROR
    End Enum
    Private merrType As ErrorType
    Public Property errType() As ErrorType
        Get
            Return merrType
        End Get
        Set(ByVal value As ErrorType)
            merrType = value
        End Set
    End Property
    Private mMsg As String
    Public Property msg() As String
        Get
            Return mMsg
        End Get
        Set(ByVal value As String)
            mMsg = value
        End Set
    End Property
End Class
