''' <summary>
''' Holds the state gathered for one input file: its path, its type and status, an error message,
''' and settlement, payment and amount values that other code sets through the writable properties.
''' The constructor stores the full path and takes the bare name from System.IO.FileInfo, so
''' "C:\in\a.csv" gives "a.csv"; both stay fixed afterwards, and an empty path makes that
''' constructor throw. The class shares its name with System.IO.FileInfo, which is why the
''' constructor writes IO.FileInfo. Until they are set, the type is Unknown, the status Damaged,
''' strings are empty, numbers are zero and PaymentDate holds the default Date value.
''' </summary>
Friend Class FileInfo

    Private _FileType As FileTypes = FileTypes.Unknown
    Private _FileStatus As FileStatus = FileStatus.Damaged
    Private _FileName As String = ""
    Private _FullFileName As String = ""

    Private _ErrorMessage As String = ""
    Private _SettlementNoRequired As Boolean = False
    Private _PaymentDate As Date
    Private _SettlementNo As String = ""
    Private _MaxOpenItemDifferenceAmount As Decimal = 0 'Max deviation
    Private _DebtorAccount As Integer = 0
    Private _SettlementAccount As Integer = 0
    Private _RealTotalAmount As Decimal = 0

    Friend Sub New(fullfileName As String)
        _FullFileName = fullfileName
        Dim fileInfo As New IO.FileInfo(fullfileName)
        _FileName = fileInfo.Name
    End Sub

    Friend Property FileType As FileTypes
        Get
            Return _FileType
        End Get
        Set(value As FileTypes)
            _FileType = value
        End Set
    End Property

    Friend Property FileStatus As FileStatus
        Get
            Return _FileStatus
        End Get
        Set(value As FileStatus)
            _FileStatus = value
        End Set
    End Property

    Friend ReadOnly Property FileName As String
        Get
            Return Me._FileName
        End Get
    End Property

    Friend ReadOnly Property FullFileName As String
        Get
            Return _FullFileName
        End Get
    End Property

    Friend Property ErrorMessage As String
        Get
            Return _ErrorMessage
        End Get
        Set(value As String)
            _ErrorMessage = value
        End Set
    End Property

    Friend Property SettlementNoRequired As Boolean
        Get
            Return _SettlementNoRequired
        End Get
        Set(value As Boolean)
            _SettlementNoRequired = value
        End Set
    End Property

    Friend Property PaymentDate As Date
        Get
            Return _PaymentDate
        End Get
        Set(value As Date)
            _PaymentDate = value
        End Set
    End Property


    Friend Property SettlementNo As String
        Get
            Return _SettlementNo
        End Get
        Set(value As String)
            _SettlementNo = value
        End Set
    End Property

    Friend Property MaxOpenItemDifferenceAmount As Decimal
        Get
            Return _MaxOpenItemDifferenceAmount
        End Get
        Set(value As Decimal)
            _MaxOpenItemDifferenceAmount = value
        End Set
    End Property

    Friend Property DebtorAccount As Integer
        Get
            Return _DebtorAccount
        End Get
        Set(value As Integer)
            _DebtorAccount = value
        End Set
    End Property
    Friend Property SettlementAccount As Integer
        Get
            Return _SettlementAccount
        End Get
        Set(value As Integer)
            _SettlementAccount = value
        End Set
    End Property

    Friend Property RealTotalAmount As Decimal
        Get
            Return _RealTotalAmount
        End Get
        Set(value As Decimal)
            _RealTotalAmount = value
        End Set
    End Property

End Class
