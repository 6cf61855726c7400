''' <summary>
''' Holds a conversion status and a log file name, both set once in the constructor and exposed only
''' through read-only properties.
''' </summary>
Friend Class ConversionResult

    Private _Status As ConversionStatus
    Private _LogFileName As String

    Friend Sub New(status As ConversionStatus, logFileName As String)

        _Status = status
        _LogFileName = logFileName

    End Sub


    Friend ReadOnly Property Status As ConversionStatus
        Get
            Return _Status
        End Get
    End Property

    Friend ReadOnly Property LogFileName As String
        Get
            Return _LogFileName
        End Get
    End Property


End Class
