' Replacement for the maker's library ixnoviaUniversal: validators of text input.
Imports System.Globalization

Namespace ixnoviaUniversal.Validators

    ''' <summary>
    ''' What all validators share: the message ID returned when a value is invalid.
    ''' </summary>
    Public MustInherit Class Validator

        Public Property Name As String
        Public Property BasicType As Type
        Public Property GeneralMessage As Integer = -1
        Public Property EmptyAllowed As Boolean = True
        Public Property ZeroAllowed As Boolean = True

        Protected Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>
        ''' The message ID of the last failed validation (the GeneralMessage).
        ''' </summary>
        Public ReadOnly Property InValidateMessage As Integer
            Get
                Return GeneralMessage
            End Get
        End Property

        Public Function Validate(text As String) As Boolean
            If text Is Nothing OrElse text.Trim.Length = 0 Then Return EmptyAllowed
            Return ValidateValue(text.Trim)
        End Function

        Protected MustOverride Function ValidateValue(text As String) As Boolean

    End Class

    Public Class IntegerValidator
        Inherits Validator

        Public Property LowerBound As Long = Long.MinValue
        Public Property UpperBound As Long = Long.MaxValue

        Public Sub New(name As String)
            MyBase.New(name)
        End Sub

        Protected Overrides Function ValidateValue(text As String) As Boolean
            Dim value As Long
            If Not Long.TryParse(text, NumberStyles.Integer, CultureInfo.CurrentCulture, value) Then Return False
            If value = 0 AndAlso Not ZeroAllowed Then Return False
            Return value >= LowerBound AndAlso value <= UpperBound
        End Function

    End Class

    Public Class DecimalValidator
        Inherits Validator

        Public Property LowerBound As Decimal = Decimal.MinValue
        Public Property UpperBound As Decimal = Decimal.MaxValue

        Public Sub New(name As String)
            MyBase.New(name)
        End Sub

        Protected Overrides Function ValidateValue(text As String) As Boolean
            Dim value As Decimal
            If Not Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, value) Then Return False
            If value = 0 AndAlso Not ZeroAllowed Then Return False
            Return value >= LowerBound AndAlso value <= UpperBound
        End Function

    End Class

    ''' <summary>
    ''' A path is valid when the folder exists.
    ''' </summary>
    Public Class PathValidator
        Inherits Validator

        Public Sub New(name As String)
            MyBase.New(name)
        End Sub

        Protected Overrides Function ValidateValue(text As String) As Boolean
            Return IO.Directory.Exists(text)
        End Function

    End Class

End Namespace
