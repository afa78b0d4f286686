Partial Class ToshibaTecWage
    ''' <summary>
    ''' One absence period of a person for one LA number, from AbsenceFrom to AbsenceTo.
    ''' AlternateMandateNo 0 marks the default mandate, as the export selection reads it.
    ''' FirstDayValue and LastDayValue are written with one decimal place.
    ''' </summary>
    Friend Class AbsenceTimePeriod
        ''' <summary>
        ''' Each backing field is read and written only through its matching Friend property below;
        ''' the constructor also assigns through those properties, never to the fields directly.
        ''' </summary>
        Private _AlternateMandateNo As Integer
        Private _LANo As Integer
        Private _PersNoImport As Integer
        Private _PersNoExport As Integer
        ''' <summary>
        ''' Both dates keep whatever time-of-day part the caller supplies, and nothing in this class
        ''' requires AbsenceFrom to be on or before AbsenceTo.
        ''' </summary>
        Private _AbsenceFrom As DateTime
        Private _AbsenceTo As DateTime
        ''' <summary>
        ''' Decimal holds the exact value passed in, with no rounding to one decimal place in this
        ''' class, so 0.75 is kept as 0.75, not 0.8.
        ''' </summary>
        Private _FirstDayValue As Decimal
        Private _LastDayValue As Decimal
        Private _SpecialWageExport As Boolean
        Private _WageTemplateIID As Integer
        ''' <summary>
        ''' Both strings are stored as given, so they may be Nothing or empty whenever the caller
        ''' passes that.
        ''' </summary>
        Private _CostCenter As String
        Private _CostUnit As String

        ''' <summary>
        ''' Parameter order differs from field order: PersNoExport comes before PersNoImport, and
        ''' PeriodBegin and PeriodEnd become AbsenceFrom and AbsenceTo. Swapping two Integer
        ''' arguments still compiles, so callers must keep this order.
        ''' </summary>
        Friend Sub New(AlternateMandateNo As Integer, PersNoExport As Integer, PersNoImport As Integer, LANo As Integer, PeriodBegin As DateTime, PeriodEnd As DateTime, FirstDayValue As Decimal, LastDayValue As Decimal, SpecialWageExport As Boolean, WageTemplateID As Integer, CostCenter As String, CostUnit As String)
            ' Every setter only stores its value, so assigning through the properties gives the
            ' same result as assigning the fields, while any logic placed in a setter would also
            ' run at construction.
            Me.AlternateMandateNo = AlternateMandateNo
            Me.PersNoExport = PersNoExport
            Me.PersNoImport = PersNoImport
            Me.LANo = LANo
            ' No ordering or overlap check happens here, so a PeriodEnd earlier than PeriodBegin
            ' is kept unchanged.
            Me.AbsenceFrom = PeriodBegin
            Me.AbsenceTo = PeriodEnd
            Me.FirstDayValue = FirstDayValue
            Me.LastDayValue = LastDayValue
            Me.SpecialWageExport = SpecialWageExport
            Me.WageTemplateIID = WageTemplateID
            Me.CostCenter = CostCenter
            Me.CostUnit = CostUnit

        End Sub

        ''' <summary>
        ''' Any Integer is accepted, negatives included, because the setter performs no range check.
        ''' </summary>
        Friend Property AlternateMandateNo As Integer
            Get
                Return _AlternateMandateNo
            End Get
            Set(value As Integer)
                _AlternateMandateNo = value
            End Set
        End Property

        Friend Property LANo As Integer
            Get
                Return _LANo
            End Get
            Set(value As Integer)
                _LANo = value
            End Set
        End Property

        ''' <summary>
        ''' Kept alongside PersNoExport; only PersNoExport is written to the export file.
        ''' </summary>
        Friend Property PersNoImport As Integer
            Get
                Return _PersNoImport
            End Get
            Set(value As Integer)
                _PersNoImport = value
            End Set
        End Property
        ''' <summary>
        ''' Set independently of PersNoImport, and the class never requires the two numbers to
        ''' match.
        ''' </summary>
        Friend Property PersNoExport As Integer
            Get
                Return _PersNoExport
            End Get
            Set(value As Integer)
                _PersNoExport = value
            End Set
        End Property

        ''' <summary>
        ''' Changing one bound after construction leaves the other untouched, so callers that move a
        ''' period must set both.
        ''' </summary>
        Friend Property AbsenceFrom As DateTime
            Get
                Return _AbsenceFrom
            End Get
            Set(value As DateTime)
                _AbsenceFrom = value
            End Set
        End Property

        Friend Property AbsenceTo As DateTime
            Get
                Return _AbsenceTo
            End Get
            Set(value As DateTime)
                _AbsenceTo = value
            End Set
        End Property

        Friend Property FirstDayValue As Decimal
            Get
                Return _FirstDayValue
            End Get
            Set(value As Decimal)
                _FirstDayValue = value
            End Set
        End Property

        Friend Property LastDayValue As Decimal
            Get
                Return _LastDayValue
            End Get
            Set(value As Decimal)
                _LastDayValue = value
            End Set
        End Property

        ''' <summary>
        ''' Only stored here; no code in this class reads the flag or changes behaviour based on it.
        ''' </summary>
        Friend Property SpecialWageExport As Boolean
            Get
                Return _SpecialWageExport
            End Get
            Set(value As Boolean)
                _SpecialWageExport = value
            End Set
        End Property

        ''' <summary>
        ''' Filled from the WageTemplateID constructor argument.
        ''' </summary>
        Friend Property WageTemplateIID As Integer
            Get
                Return _WageTemplateIID
            End Get
            Set(value As Integer)
                _WageTemplateIID = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the same String reference the setter stored, so a Nothing passed to
        ''' the constructor comes back as Nothing.
        ''' </summary>
        Friend Property CostCenter As String
            Get
                Return _CostCenter
            End Get
            Set(value As String)
                _CostCenter = value
            End Set
        End Property

        ''' <summary>
        ''' Like CostCenter, stored without trimming, length or null checks.
        ''' </summary>
        Friend Property CostUnit As String
            Get
                Return _CostUnit
            End Get
            Set(value As String)
                _CostUnit = value
            End Set
        End Property

    End Class

End Class
