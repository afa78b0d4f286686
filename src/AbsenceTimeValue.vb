' Holds one employee's wage value for a single day: the personnel numbers used for export and
' import, the day, the amount, and the cost unit and cost center it is booked to. Each property
' reads and writes its backing field directly, with no validation or conversion.
Partial Class ToshibaTecWage

        Partial Friend Class AbsenceTimeValue
        ''' <summary>
        ''' The personnel number for export and the one for import are kept apart because the two
        ''' sides can number the same employee differently. The export writers in this class read
        ''' the "PersNoExport" column.
        ''' </summary>
        Private _PersNoExport As Integer
        Private _PersNoImport As Integer

            ''' <summary>
            ''' The time part of a value is stored unchanged. A value that is never set stays
            ''' DateTime.MinValue.
            ''' </summary>
            Private _Day As DateTime
            Private _WageValue As Decimal
            Private _CostUnit As String
            Private _CostCenter As String
            Private _IsSpecialExport As Boolean
        Private _AlternateMandateNo As Integer
        Private _LANo As Integer

        Private _WageTemplateID As Integer


        ''' <summary>
        ''' Nothing is initialised here, so strings start as Nothing and numbers start at zero until
        ''' a caller sets them.
        ''' </summary>
        Friend Sub New()

            End Sub

        Friend Property PersNoExport As Integer
            Get
                Return _PersNoExport
            End Get
            Set(value As Integer)
                _PersNoExport = value
            End Set
        End Property

        Friend Property PersNoImport As Integer
            Get
                Return _PersNoImport
            End Get
            Set(value As Integer)
                _PersNoImport = value
            End Set
        End Property

        Friend Property Day As DateTime
                Get
                    Return _Day
                End Get
                Set(value As DateTime)
                    _Day = value
                End Set
            End Property

            Friend Property WageValue As Decimal
                Get
                    Return _WageValue
                End Get
                Set(value As Decimal)
                    _WageValue = value
                End Set
            End Property

            Friend Property CostUnit As String
                Get
                    Return _CostUnit
                End Get
                Set(value As String)
                    _CostUnit = value
                End Set
            End Property

            Friend Property CostCenter As String
                Get
                    Return _CostCenter
                End Get
                Set(value As String)
                    _CostCenter = value
                End Set
            End Property


        End Class

    End Class
