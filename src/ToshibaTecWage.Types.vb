' Holds the enums, result structures and sort comparers shared by the wage conversion code of
' ToshibaTecWage. The enum values are numeric codes stored in the data: PersNoStoreAutoExtract = 6
' matches the PersNoMappingModeID row added by the 18.4.1 database update. WageDataComparer orders
' wage booking rows by import personnel number and then by calendar day. WageTemplateComparer
' orders store wage templates so that undated templates come first, followed by dated ones from
' the newest valid-from date to the oldest. The Create…Result structures each pair a created file
' name with a write counter.
Partial Friend Class ToshibaTecWage

    Friend Enum MainFactorUnits
        Hours = 0
        Days = 1
        Amount = 2
    End Enum

    ''' <summary>
    ''' The numeric values are the PersNoMappingModeID codes of tabPersNoMappingModes; the row for 6
    ''' is appended by Update_18_1_1_To_18_4_1, so the two must stay in step.
    ''' </summary>
    Friend Enum PersNoMappingModeValues
        PersNoMappAlways = 0
        PersNoMappNever = 1
        PersNoMappWhenStoreNo = 2
        PersNoAutoMappLast3 = 3
        PersNoAutoMappLast4 = 4
        PersNoAutoMappLast5 = 5
        PersNoStoreAutoExtract = 6
    End Enum

    ''' <summary>
    ''' The MissingFileType codes of tabStoreMissingFiles that the wage conversion asks for, as
    ''' ToshibaTecDataProvider writes them. The petty-cash check lists days, so it looks at the
    ''' daily K-files (cash differences).
    ''' </summary>
    Friend Enum StoreMissingFileTypeValues
        ''' <summary>
        ''' Eintrag_K_File and Eintrag_Handkasse_prüfen share the same underlying value, so they
        ''' compare equal, and which of the two names ToString returns for that value is not
        ''' defined.
        ''' </summary>
        Eintrag_K_File = ToshibaTecDataProvider.ToshibaTecDailyFileTypes.KFile
        Eintrag_L_File = ToshibaTecDataProvider.ToshibaTecMonthlyFileTypes.LFile
        Eintrag_Handkasse_prüfen = ToshibaTecDataProvider.ToshibaTecDailyFileTypes.KFile
    End Enum

    Friend Structure ExportWageDataResult
        Dim fSucceeded As Boolean
        Dim ExportFileName As String
        Dim ExportIniFileName As String
        Dim WageBookingsExportCount As Integer
    End Structure
    Private Structure CreateSBSWageFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Private Structure CreateDatevLodasWageFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Private Structure CreateDatevLGWageFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Private Structure CreateDatevLGIniFileResult
        Dim FileCreated As Boolean
        Dim CreatedIniFileName As String
    End Structure
    Private Structure CreateSageOfficeLineFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure
    Private Structure CreateAddisonWageFileResult
        Dim CreatedFileName As String
        Dim WriteCounter As Integer
    End Structure

    ''' <summary>
    ''' Orders rows by PersNoImport ascending, then by the day part of Date ascending; the time of
    ''' day is ignored. For example, (5, 3rd) against (5, 1st) returns 1, and (4, any day) against
    ''' (5, any day) returns -1.
    ''' </summary>
    Private Class WageDataComparer
        Implements System.Collections.Generic.IComparer(Of DataRow)

        Friend Sub New()
        End Sub

        Friend Function Compare(ByVal x As DataRow, ByVal y As DataRow) As Integer Implements System.Collections.Generic.IComparer(Of DataRow).Compare
            Dim EmptyDateValue As Date
            Dim RetValue As Integer = 0
            Dim xDate As Date
            Dim xPersNo As Integer
            Dim yDate As Date
            Dim yPersNo As Integer
            ' Convert fails on a DBNull column value before the validity checks below are reached.
            xDate = Convert.ToDateTime(x.Item("Date")).Date
            xPersNo = Convert.ToInt32(x.Item("PersNoImport"))
            yDate = Convert.ToDateTime(y.Item("Date")).Date
            yPersNo = Convert.ToInt32(y.Item("PersNoImport"))
            ' Either row having personnel number 0 or the default Date aborts the comparison with
            ' an exception, so one bad booking stops the whole sort. Or evaluates both sides,
            ' which is harmless here because they are plain comparisons.
            If xPersNo = 0 Or yPersNo = 0 Then
                Throw New ApplicationException("Lohnbuchung ohne gültige Store-Personal-Nr.!")
            ElseIf xDate = EmptyDateValue Or yDate = EmptyDateValue Then
                Throw New ApplicationException("Lohnbuchung ohne Datum!")
            End If
            If xPersNo > yPersNo Then
                RetValue = 1
            ElseIf xPersNo < yPersNo Then
                RetValue = -1
            Else
                If xDate > yDate Then
                    RetValue = 1
                ElseIf xDate < yDate Then
                    RetValue = -1
                End If
            End If
            Return RetValue
        End Function

    End Class
    ''' <summary>
    ''' A template with no ValidFromEntryDate sorts before any dated one, and dated templates sort
    ''' newest first. Two undated templates compare as 0.
    ''' </summary>
    Private Class WageTemplateComparer
        Implements System.Collections.Generic.IComparer(Of NorroDex.tabStoreWageTemplatesRow)

        Public Sub New()
            MyBase.New()
        End Sub

        Friend Function Compare(ByVal x As NorroDex.tabStoreWageTemplatesRow, ByVal y As NorroDex.tabStoreWageTemplatesRow) As Integer Implements System.Collections.Generic.IComparer(Of NorroDex.tabStoreWageTemplatesRow).Compare
            Dim EmptyDateValue As Date
            Dim RetValue As Integer = 0
            Dim xDate As Date
            Dim yDate As Date
            If Not x.IsValidFromEntryDateNull Then
                xDate = x.ValidFromEntryDate.Date
            End If
            If Not y.IsValidFromEntryDateNull Then
                yDate = y.ValidFromEntryDate.Date
            End If
            ' A null ValidFromEntryDate leaves the date at its default value, so a null and a
            ' stored Date.MinValue are treated alike.
            If xDate = EmptyDateValue Or yDate = EmptyDateValue Then
                If xDate = EmptyDateValue And yDate <> EmptyDateValue Then
                    RetValue = -1
                ElseIf xDate <> EmptyDateValue And yDate = EmptyDateValue Then
                    RetValue = 1
                End If
            Else
                ' The signs are inverted against WageDataComparer: a later valid-from date returns
                ' -1 and therefore sorts earlier.
                If xDate > yDate Then
                    RetValue = -1
                ElseIf xDate < yDate Then
                    RetValue = 1
                End If
            End If
            Return RetValue
        End Function

    End Class

    Private Structure PrecenceDay
        Dim PersNoImport As Integer
        Dim AlternateMandateNo As Integer
        Dim PersNoExport As Integer
        Dim Name As String
        Dim EntryDate As Date
        Dim HourlyWage As Double
        Dim ModeOfEmploymentID As Integer
        Dim PDayDate As Date
    End Structure
    Private Structure GetWageValuesResult
        Dim BS As String
        Dim LA As Integer
        Dim Day As Date
        Dim InDays As Boolean
        Dim MainFactor As Double
        Dim SecondFactor As Double
        Dim ValuesComplete As Boolean
        Dim WageTemplateID As Integer
        Dim CostCenter As String
        Dim CostUnit As String
        Dim SpecialWageExport As Boolean
    End Structure
    Friend Structure CopyWageTemplatesResult
        Dim CopiesCount As Integer
        Dim UserAbort As Boolean
    End Structure
    Friend Structure HasPettyTemplatesResult
        Dim HasUnmappedWageTemplate As Boolean
        Dim HasUnmappedWageAdvanceTemplate As Boolean

        Dim HasCashDiffTemplate As Boolean
        Dim HasPettyTemplate As Boolean
    End Structure

    Partial Friend Class AbsenceTimeValue

        Friend Property IsSpecialExport As Boolean
            Get
                Return _IsSpecialExport
            End Get
            Set(ByVal value As Boolean)
                _IsSpecialExport = value
            End Set
        End Property

        Friend Property AlternateMandateNo As Integer
            Get
                Return _AlternateMandateNo
            End Get
            Set(ByVal value As Integer)
                _AlternateMandateNo = value
            End Set
        End Property

        Friend Property LANo As Integer
            Get
                Return _LANo
            End Get
            Set(ByVal value As Integer)
                _LANo = value
            End Set
        End Property


        Friend Property WageTemplateID As Integer
            Get
                Return _WageTemplateID
            End Get
            Set(ByVal value As Integer)
                _WageTemplateID = value
            End Set
        End Property

    End Class

End Class
