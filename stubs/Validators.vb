' Replaces ixnoviaUniversal.Validators.DecimalValidator and IntegerValidator, the maker's input checks for text
' boxes: a working replacement. Validate(text) parses the text in the current culture and checks empty, zero,
' the bounds and (for decimals) the number of decimal places; after a failed check InValidateMessage holds the
' message number to show, which is GeneralMessage.
Imports System.Globalization

Namespace ixnoviaUniversal.Validators

  ''' <summary>What both validators share: the options and the message numbers.</summary>
  Public MustInherit Class NumberValidator

    ''' <summary>The number type the text must hold (set by the callers; the class itself decides how it parses).</summary>
    Public Property BasicType As Type
    Public Property EmptyAllowed As Boolean = False
    Public Property ZeroAllowed As Boolean = False
    ''' <summary>The message number shown when the input is not valid.</summary>
    Public Property GeneralMessage As Integer = 0

    Private MyInValidateMessage As Integer = 0

    ''' <summary>The message number for the last Validate: GeneralMessage after a failed check, else 0.</summary>
    Public ReadOnly Property InValidateMessage As Integer
      Get
        Return MyInValidateMessage
      End Get
    End Property

    ''' <param name="Name">The checked field's name, as the callers call it; the checks don't use it.</param>
    Protected Sub New(ByVal Name As String)
    End Sub

    Public Function Validate(ByVal Value As String) As Boolean
      Dim Text As String = If(Value, "").Trim
      Dim Valid As Boolean
      If Text.Length = 0 Then
        Valid = EmptyAllowed
      Else
        Valid = IsValidNumber(Text)
      End If
      MyInValidateMessage = If(Valid, 0, GeneralMessage)
      Return Valid
    End Function

    ''' <summary>Checks a non-empty text: number, zero, bounds (and decimal places).</summary>
    Protected MustOverride Function IsValidNumber(ByVal Text As String) As Boolean

  End Class

  Public Class DecimalValidator
    Inherits NumberValidator

    Public Property LowerBound As Decimal
    Public Property UpperBound As Decimal
    Public Property MaxDecimalPlaces As Integer

    Public Sub New(ByVal Name As String)
      MyBase.New(Name)
    End Sub

    Protected Overrides Function IsValidNumber(ByVal Text As String) As Boolean
      Dim Number As Decimal
      If Not Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, Number) Then Return False
      If Number = 0 Then Return ZeroAllowed
      If Number < LowerBound OrElse Number > UpperBound Then Return False
      Return Decimal.Round(Number, MaxDecimalPlaces) = Number
    End Function

  End Class

  Public Class IntegerValidator
    Inherits NumberValidator

    Public Property LowerBound As Integer
    Public Property UpperBound As Integer

    Public Sub New(ByVal Name As String)
      MyBase.New(Name)
    End Sub

    Protected Overrides Function IsValidNumber(ByVal Text As String) As Boolean
      Dim Number As Integer
      If Not Integer.TryParse(Text, NumberStyles.Integer, CultureInfo.CurrentCulture, Number) Then Return False
      If Number = 0 Then Return ZeroAllowed
      Return Number >= LowerBound AndAlso Number <= UpperBound
    End Function

  End Class

End Namespace
