''' <summary>
''' All of these derive from ApplicationException, so one catch of that type catches every one of
''' them. The types without a message argument signal their case by type alone and carry the default
''' message.
''' </summary>
Friend Class ConverterInitFailedException
    Inherits ApplicationException
    ''' <summary>
    ''' The text given here is what the Message property returns, so a caller can show it as it is.
    ''' </summary>
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
''' <summary>
''' This is a type of its own, apart from ConverterInitFailedException, so a catch can tell an abort
''' from a failure by type, even though both take a message.
''' </summary>
Friend Class ConverterInitUserAbortedException
    Inherits ApplicationException
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
Friend Class ConverterInitLicenceReadAbortException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class ConvertertNoLicenceException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

Friend Class ConverterLicenceNotValidException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

Friend Class LicenceBridgingCodeIsInvalidException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

Friend Class LicenceBridgingCodeTimeExceededException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

''' <summary>
''' The constructor is Friend, so only code in the same assembly can create this exception.
''' </summary>
Friend Class ConverterNewMandateIDException
    Inherits ApplicationException
    Friend Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

Friend Class MandateLockedException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

''' <summary>
''' The message passed in is the only detail carried; no inner exception is kept.
''' </summary>
Friend Class SessionInitFailedException
    Inherits ApplicationException
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

''' <summary>
''' This takes no message or inner exception, so the cause of a cancel is not carried with it.
''' </summary>
Friend Class ConversionCanceledException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New()
    End Sub
End Class

Friend Class ConversionException
    Inherits ApplicationException
    ''' <summary>
    ''' As with ConverterNewMandateIDException, this Friend constructor limits creation to the same
    ''' assembly.
    ''' </summary>
    Friend Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
