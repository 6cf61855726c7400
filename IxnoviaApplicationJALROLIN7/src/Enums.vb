''' <summary>
''' Kind of a node in the main tree.
''' </summary>
Friend Enum NodeTypes
    Info
    Header
    MandateSettings
End Enum

''' <summary>
''' Kind of an import file; Unknown until a reader recognises it.
''' </summary>
Friend Enum FileTypes
    Unknown
    AssistancePartner
End Enum

Friend Enum FileStatus
    OK
    Damaged
End Enum

Friend Enum ConversionStatus
    Success
    SuccessWarnings
    Failure
End Enum

''' <summary>
''' How much a Validate call checks: while editing, or everything before a conversion.
''' </summary>
Friend Enum ValidationLevels
    Edit
    Convert
End Enum

''' <summary>
''' How a payment's invoice number is compared with an open item's document number.
''' </summary>
Friend Enum VoucherNoCompareDirection
    Complete
    FromLeft
    FromRight
End Enum

''' <summary>
''' Level of a protocol entry. Session writes Information and Failure, Log reads Info and Err:
''' each pair is one value.
''' </summary>
Friend Enum ErrorLogLevel
    Info = 0
    Information = 0
    Warning = 1
    Err = 2
    Failure = 2
End Enum

Friend Enum StatementItemAmountTypes
    OpenItemAmount
End Enum
