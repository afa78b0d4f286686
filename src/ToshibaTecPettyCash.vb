''' <summary>
''' Builds PettyCashEntry values for one store from the converter's A-, K-, L- and R-file tables. It
''' filters them by type and booking date, sets and resets their booked flags, and formats them as
''' text. Store must be assigned first, since every view and the converter come from it.
''' </summary>
Friend Class ToshibaTecPettyCash
#Region "Klassendeklarationen und Flags"

#Region "ExportPettyCash"
  ''' <summary>Typen von Vorkassen (für ExportPettyCash.vb)</summary>
  Friend Enum PettyCashTypes
    ''' <summary>
    ''' Petty through WorkWear take the values 2 to 6 implicitly, while Difference and Card are
    ''' pinned to 10 and 20. Inserting a member before WorkWear shifts only the implicit values.
    ''' </summary>
    None = -1
    Wage = 0
    Advance = 1
    Petty
    Coupons
    CouponsSumDelivValue
    CouponsSumDeliv
    WorkWear
    Difference = 10
    Card = 20
  End Enum 'PettyCashTypes

  ''' <summary>Vorkassendaten-Eintrag mit seinen Eigenschaften</summary>
  Friend Structure PettyCashEntry
    ''' <summary>
    ''' True only for an L-file row skipped as deleted. All other converters leave it False, so
    ''' callers must test it before using the other fields.
    ''' </summary>
    Dim IsEmpty As Boolean
    ''' <summary>
    ''' Each of the four file IDs is -1 unless the entry came from that file. The converters set
    ''' exactly one of them, the same rule SetFlags enforces.
    ''' </summary>
    Dim AFileID As Integer
    Dim A_FileRecordTypeID As Integer
    Dim KFileID As Integer
    Dim LFileID As Integer
    Dim LFilePaymentTypeID As Integer
    Dim RFileID As Integer
    Dim RFilePaymentTypeID As Integer
    Dim FileName As String

    Dim BookingDate As Date
    Dim No As Integer
    Dim Name As String
    Dim DocNo As String
    Dim Amount As Decimal
    Dim Currency As String
    Dim BookingText1 As String
    Dim BookingText2 As String
    Dim Account As Integer
    Dim IsWageBooked As Boolean
    Dim IsAccountingBooked As Boolean
    ''' <summary>
    ''' Original is the type from the wage mapping alone. Real may turn Wage or Advance into
    ''' Difference when the booking text names a cash difference.
    ''' </summary>
    Dim PettyCashTypeOriginal As PettyCashTypes
    Dim PettyCashTypeReal As PettyCashTypes
  End Structure

  ''' <summary>Eigenschaft für die Satzart des A-Files</summary>
  Friend Enum AFileRecordTypeIDs
    WageID = 0
    WageAdvanceID
    PettyCashID
    Coupons
    CouponsSumDelivValue
    CouponsSumDeliv
  End Enum 'AFileRecordTypeIDs

  Friend Enum AFileRecordTypesWage
    Wage = 0
    Advance = 1
  End Enum 'AFileRecordTypesWage

  ''' <summary>Namen der K-Datei für Meldungen; K__File ist das Muster der Tagesdateien, die ReadKFiles liest.</summary>
  Friend Const KFile As String = "K-File"
  Friend Const K__File As String = "K???????.X??"

#End Region 'ExportPettyCash

#End Region 'Klassendeklarationen und Flags

#Region "Declarations"
  Private MyStore As Store = Nothing
  Private MyConverter As Converter = Nothing
  Private My_A_FileData As DataView = Nothing
  Private My_K_FileData As DataView = Nothing
  Private My_L_FileData As DataView = Nothing
  Private My_R_FileData As DataView = Nothing
  Private My_R_FilePaymentTypes As DataView = Nothing
  Private My_L_FilePaymentTypes As DataView = Nothing

  Private MyWagePettyMappings As DataView = Nothing
#End Region 'Declarations

#Region "Properties"
  ''' <summary>
  ''' Every view is filtered to this store's ID. The DefaultValue is set on the shared table column,
  ''' so rows added later to these tables take the ID of whichever store was assigned last.
  ''' </summary>
  Friend WriteOnly Property Store() As Store
    Set(ByVal Value As Store)
      MyStore = Value
      MyConverter = MyStore.Converter

      My_A_FileData = New DataView(
         MyConverter.Stores_A_Files, "StoreID=" & MyStore.StoreID.ToString,
         "BookingDate, DocumentNo",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_A_Files.StoreIDColumn.DefaultValue = MyStore.StoreID

      My_K_FileData = New DataView(
         MyConverter.Stores_K_Files, "StoreID=" & MyStore.StoreID.ToString,
         "BookingDate",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_K_Files.StoreIDColumn.DefaultValue = MyStore.StoreID

      My_L_FileData = New DataView(
         MyConverter.Stores_L_Files, "StoreID=" & MyStore.StoreID.ToString,
         "BookingDate, DocumentNo",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_L_Files.StoreIDColumn.DefaultValue = MyStore.StoreID

      My_L_FilePaymentTypes = New DataView(
         MyConverter.Stores_L_FilesPaymentTypes, "StoreID=" & MyStore.StoreID.ToString,
         "PaymentType",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_L_FilesPaymentTypes.StoreIDColumn.DefaultValue = MyStore.StoreID


      My_R_FileData = New DataView(
         MyConverter.Stores_R_Files, "StoreID=" & MyStore.StoreID.ToString,
         "BookingDate",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_R_Files.StoreIDColumn.DefaultValue = MyStore.StoreID

      My_R_FilePaymentTypes = New DataView(
         MyConverter.Stores_R_FilesPaymentTypes, "StoreID=" & MyStore.StoreID.ToString,
         "PaymentType",
         DataViewRowState.CurrentRows
        )
      MyConverter.Stores_R_FilesPaymentTypes.StoreIDColumn.DefaultValue = MyStore.StoreID

      ' No sort order is given, so mappings are read in table order. That order decides which of
      ' several mappings for one type GetPettyCashType uses.
      MyWagePettyMappings = New DataView(
         MyConverter.StoresWagePettyMappings, "StoreID=" & MyStore.StoreID.ToString,
         "",
         DataViewRowState.CurrentRows
        )
      MyConverter.StoresWagePettyMappings.StoreIDColumn.DefaultValue = MyStore.StoreID
    End Set
  End Property
  ''' <summary>
  ''' Record types are not filtered by store; every store reads the same table.
  ''' </summary>
  Friend ReadOnly Property A_FileRecordTypes() As NorroDex.tab_A_FileRecordTypesDataTable
    Get
      Return MyConverter.A_FileRecordTypes
    End Get
  End Property   'A_FileRecordTypes
  Friend ReadOnly Property A_FileData() As DataView
    Get
      Return My_A_FileData
    End Get
  End Property
  Friend ReadOnly Property K_FileData() As DataView
    Get
      Return My_K_FileData
    End Get
  End Property
  Friend ReadOnly Property L_FileData() As DataView
    Get
      Return My_L_FileData
    End Get
  End Property
  Friend ReadOnly Property R_FileData() As DataView
    Get
      Return My_R_FileData
    End Get
  End Property 'R_FileData
  Friend ReadOnly Property R_FilePaymentTypes() As DataView
    Get
      Return My_R_FilePaymentTypes
    End Get
  End Property
  Friend ReadOnly Property L_FilePaymentTypes() As DataView
    Get
      Return My_L_FilePaymentTypes
    End Get
  End Property
  Friend ReadOnly Property WagePettyMappings() As DataView
    Get
      Return MyWagePettyMappings
    End Get
  End Property
#End Region 'Properties

#Region "Methods"
  ''' <summary>Gibt True oder False zurück, ob explorierbare Vorkassendaten vorhanden sind oder nicht</summary>
  ''' <returns>True, wenn Vorkassendaten vorhanden sind, sonst False</returns>
  Friend Function HasData() As Boolean
    Dim result As Boolean = False

      If Count() > 0 Then result = True

    Return result
  End Function   'HasData

  ''' <summary>Gibt die Anzahl der vorhandenen Sätze in Form eines Integerwertes zurück</summary>
  ''' <returns>Gibt die Anzahl der vorhandenen Sätze in Form eines Integerwertes zurück</returns>
  Friend Function Count() As Integer
    ' Before 2.8.1 only A-file rows count, and from 2.8.1 only K, L and R rows count. Only a
    ' compare result of -1 counts as older; any other negative result leaves 0. The count includes
    ' L rows flagged IsDeleted and ignores type and date, so it can exceed what GetData returns.
    Dim result As Integer = 0
    Select Case Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1")
      Case -1             'Versionen vor 2.8.1 (nur A- und möglicherweise L-File)
        If A_FileData IsNot Nothing Then
          result += A_FileData.Count
        End If   'If A_FileData IsNot Nothing
      Case Is >= 0        'Ab 2.8.1
        If K_FileData IsNot Nothing Then
            result += K_FileData.Count
        End If   'If K_FileData IsNot Nothing
            If L_FileData IsNot Nothing Then
                result += L_FileData.Count
            End If   'If L_FileData IsNot Nothing
            If R_FileData IsNot Nothing Then
                result += R_FileData.Count
            End If   'If R_FileData IsNot Nothing
    End Select
    Return result
  End Function 'Count

  ''' <summary>Entfernt den L-Datensatz mit der übergebenen L_FilePaymentTypeID</summary>
  ''' <param name="L_FilePaymentTypeID">Mit dieser Payment-Type-ID soll der verbleibende Datensatz angesteuert und entfernt werden</param>
  Friend Sub Delete_L_FilePaymentType(ByVal L_FilePaymentTypeID As Integer)
    Dim LFilePaymentTypeRow As NorroDex.tabStore_L_FilePaymentTypesRow = MyConverter.Stores_L_FilesPaymentTypes.FindByL_FilePaymentTypeID(L_FilePaymentTypeID)
    If LFilePaymentTypeRow IsNot Nothing Then
      LFilePaymentTypeRow.Delete()
    End If   'If L_FilePaymentTypeRow IsNot Nothing
    ' AcceptChanges after Delete removes the row from the table for good. It also commits every
    ' other pending change in that table. With an unknown ID only the commit happens.
    MyConverter.Stores_L_FilesPaymentTypes.AcceptChanges()
  End Sub   'Delete_L_FilePaymentType

  ''' <summary>Entfernt den R-Datensatz mit der übergebenen R_FilePaymentTypeID</summary>
  ''' <param name="R_FilePaymentTypeID">Mit dieser Payment-Type-ID soll der verbleibende Datensatz angesteuert und entfernt werden</param>
  Friend Sub Delete_R_FilePaymentType(ByVal R_FilePaymentTypeID As Integer)
    Dim RFilePaymentTypeRow As NorroDex.tabStore_R_FilePaymentTypesRow = MyConverter.Stores_R_FilesPaymentTypes.FindByR_FilePaymentTypeID(R_FilePaymentTypeID)
    If RFilePaymentTypeRow IsNot Nothing Then
      RFilePaymentTypeRow.Delete()
    End If   'If R_FilePaymentTypeRow IsNot Nothing
    MyConverter.Stores_R_FilesPaymentTypes.AcceptChanges()
  End Sub   'Delete_R_FilePaymentType

  ''' <summary>Löscht alle Daten die dem Grunde nach für die Übergabe in Frage kommen</summary>
  Friend Sub Delete()
    ' Rows of all four files are deleted whatever the program version. AcceptChanges removes them
    ' from the table and leaves no Deleted row state behind.
    If A_FileData IsNot Nothing Then
      If A_FileData.Count > 0 Then
        For Each drv As DataRowView In A_FileData
          Dim AFileRow As NorroDex.tabStore_A_FileRow = drv.Row
          AFileRow.Delete()
        Next drv
        A_FileData.Table.AcceptChanges()
      End If   'If My_A_FileData.Count > 0
    End If   'If My_A_FileData IsNot Nothing

    If K_FileData IsNot Nothing Then
      If K_FileData.Count > 0 Then
        For Each drv As DataRowView In K_FileData
          Dim KFileRow As NorroDex.tabStore_K_FileRow = drv.Row
          KFileRow.Delete()
        Next drv
        K_FileData.Table.AcceptChanges()
      End If   'If My_K_FileData.Count > 0
    End If   'If My_K_FileData IsNot Nothing

    If L_FileData IsNot Nothing Then
      If L_FileData.Count > 0 Then
        For Each drv As DataRowView In L_FileData
          Dim LFileRow As NorroDex.tabStore_L_FileRow = drv.Row
          LFileRow.Delete()
        Next drv
        L_FileData.Table.AcceptChanges()
      End If   'If My_L_FileData.Count > 0
    End If   'If My_L_FileData IsNot Nothing

    If R_FileData IsNot Nothing Then
      If R_FileData.Count > 0 Then
        For Each drv As DataRowView In R_FileData
          Dim RFileRow As NorroDex.tabStore_R_FileRow = drv.Row
          RFileRow.Delete()
        Next drv
        R_FileData.Table.AcceptChanges()
      End If   'If My_R_FileData.Count > 0
    End If   'If My_R_FileData IsNot Nothing
  End Sub   'Delete

  Friend Sub ResetFlags(ByVal ResetAccountingBookedFlag As Boolean, ByVal ResetWageBookedFlags As Boolean)
    ' At least one flag must be True, otherwise ArgumentException.
    If Not ResetAccountingBookedFlag And Not ResetWageBookedFlags Then Throw New ArgumentException("Mindestens eines der beiden Flags muss True sein")
    Select Case Tools.VersionCompare(MyStore.ToshibaTec.FFWINVersion, "2.8.1")
      Case -1             'Versionen vor 2.8.1 (nur A- und möglicherweise L-File)
        ' Before 2.8.1 only A rows are reset. They hold no WageDataID here, so a wage reset clears
        ' only the flag.
        If A_FileData IsNot Nothing Then
          If A_FileData.Count > 0 Then
            For Each drv As DataRowView In A_FileData
              Dim AFileRow As NorroDex.tabStore_A_FileRow = drv.Row
              If ResetAccountingBookedFlag Then
                AFileRow.IsAccountingBooked = False
                AFileRow.AccountingDataID = -1
              End If   'If ResetAccountingBookedFlag

              If ResetWageBookedFlags Then
                AFileRow.IsWageBooked = False
              End If   'If ResetWageBookedFlags

              ' AcceptChanges per row commits the reset at once, so the row does not show as
              ' Modified afterwards.
              AFileRow.AcceptChanges()
              AFileRow = Nothing
            Next drv
          End If   'If My_A_FileData.Count > 0
        End If   'If My_A_FileData IsNot Nothing
      Case Is >= 0        'Ab 2.8.1
        If K_FileData IsNot Nothing Then
          If K_FileData.Count > 0 Then
            For Each drv As DataRowView In K_FileData
              Dim KFileRow As NorroDex.tabStore_K_FileRow = drv.Row
              ' K rows carry only the wage flag, so ResetAccountingBookedFlag has no effect on
              ' them.
              If ResetWageBookedFlags Then
                KFileRow.IsWageBooked = False
                KFileRow.WageDataID = -1
              End If   'If ResetWageBookedFlags

              KFileRow.AcceptChanges()
              KFileRow = Nothing
            Next drv
          End If   'If My_K_FileData.Count > 0
        End If   'If My_K_FileData IsNot Nothing

        If L_FileData IsNot Nothing Then
          If L_FileData.Count > 0 Then
            For Each drv As DataRowView In L_FileData
              Dim LFileRow As NorroDex.tabStore_L_FileRow = drv.Row
              If ResetAccountingBookedFlag Then
                LFileRow.IsAccountingBooked = False
                LFileRow.AccountingDataID = -1
              End If
              If ResetWageBookedFlags Then
                LFileRow.IsWageBooked = False
                LFileRow.WageDataID = -1
              End If

              LFileRow.AcceptChanges()
              LFileRow = Nothing
            Next drv
          End If   'If My_L_FileData.Count > 0
        End If   'If My_L_FileData IsNot Nothing

        If ResetAccountingBookedFlag Then
          If R_FileData IsNot Nothing Then
            If R_FileData.Count > 0 Then
              For Each drv As DataRowView In R_FileData
                Dim RFileRow As NorroDex.tabStore_R_FileRow = drv.Row
                ' Inside this branch the flag is True, so this always writes False. R rows carry
                ' no wage flag.
                RFileRow.IsAccountingBooked = Not ResetAccountingBookedFlag
                RFileRow.AccountingDataID = -1

                RFileRow.AcceptChanges()
              Next drv
            End If   'If My_R_FileData.Count > 0
          End If   'If My_R_FileData IsNot Nothing
        End If   'if ResetAccountingBookedFlag
    End Select
  End Sub   'ResetFlags

  ''' <summary>Setzt nach dem Verarbeiten der übergebenen Daten das Kennzeichen, dass die Daten verarbeitet wurden</summary>
  ''' <param name="A_FileID">A_FileID, oder -1, wenn es sich nicht um einen A-Filedatensatz handelt</param>
  ''' <param name="K_FileID">K_FileID, oder -1, wenn es sich nicht um einen K-Filedatensatz handelt</param>
  ''' <param name="L_FileID">L_FileID, oder -1, wenn es sich nicht um einen L-Filedatensatz handelt</param>
  ''' <param name="R_FileID">R_FileID, oder -1, wenn es sich nicht um einen R-Filedatensatz handelt</param>
  ''' <param name="AccountingDataID">AccountingDataID, oder -1, wenn keine Kassenbuchung aufgrund dieses Vorkassensatzes erzeugt wurde</param>
  ''' <param name="SetAccountingBooked">Kennzeichen, ob Buchung im KHB erzeugt  werden sollte</param>
  ''' <param name="SetWageBooked">Kennzeichen, ob der Vorkassensatz auch mit einer Lohnverknüpfung gespeichert werden soll</param>
  ''' <param name="WageDataID">ID des Lohnsatzes, der auf Grundlage dieses Vorkassensatzes angelegt wurde (wenn SetWageBooked True ist)</param>
  ''' <remarks>Es darf nur jeweils einer der Parameter A_FileID, K_FileID, L_FileID, R_FileID angegeben werden</remarks>
  Friend Sub SetFlags(ByVal A_FileID As Integer, ByVal K_FileID As Integer, ByVal L_FileID As Integer, ByVal R_FileID As Integer, ByVal AccountingDataID As Integer,
                      ByVal SetAccountingBooked As Boolean, ByVal SetWageBooked As Boolean, ByVal WageDataID As Integer)
    ' Exactly one of the four IDs must be 0 or more; -1 marks the others as unused. Each booked
    ' flag needs its matching data ID of 0 or more, otherwise ArgumentException.
    Dim ParamCount As Integer = 0
    If A_FileID >= 0 Then ParamCount += 1
    If K_FileID >= 0 Then ParamCount += 1
    If L_FileID >= 0 Then ParamCount += 1
    If R_FileID >= 0 Then ParamCount += 1
    If ParamCount = 0 Then Throw New ArgumentException("Mindestens ein Parameter muss angegeben werden!")
    If ParamCount > 1 Then Throw New ArgumentException("Nur einer der vier Parameter darf >= 0 sein!")
    If SetAccountingBooked AndAlso AccountingDataID < 0 Then Throw New ArgumentException("SetCashBooekd darf nicht ohne  AccountingDataID aufgerufen werden!")
    If SetWageBooked AndAlso WageDataID < 0 Then Throw New ArgumentException("SetWageBooekd darf nicht ohne WageDataID aufgerufen werden!")
    If A_FileID >= 0 Then
      ' The ID must exist in the table, because FindByA_FileID returns Nothing otherwise. A rows
      ' store no WageDataID, only the flag.
      Dim AFileRow As NorroDex.tabStore_A_FileRow = MyConverter.Stores_A_Files.FindByA_FileID(A_FileID)
      If SetAccountingBooked Then
        AFileRow.IsAccountingBooked = True
        AFileRow.AccountingDataID = AccountingDataID
      End If   'If SetAccountingBooked
      If SetWageBooked Then
        AFileRow.IsWageBooked = True
      End If   'If SetWageBooked
      AFileRow.AcceptChanges()
    End If   'If A_FileID >= 0
    If K_FileID >= 0 Then
      ' K rows take only the wage flag; SetAccountingBooked is ignored here.
      Dim KFileRow As NorroDex.tabStore_K_FileRow = MyConverter.Stores_K_Files.FindByK_FileID(K_FileID)
      If SetWageBooked Then
        KFileRow.IsWageBooked = True
        KFileRow.WageDataID = WageDataID
      End If   'If SetWageBooked
      KFileRow.AcceptChanges()
    End If   'If K_FileID >= 0
    If L_FileID >= 0 Then
      Dim LFileRow As NorroDex.tabStore_L_FileRow = MyConverter.Stores_L_Files.FindByL_FileID(L_FileID)
      If SetAccountingBooked Then
        LFileRow.IsAccountingBooked = True
        LFileRow.AccountingDataID = AccountingDataID
      End If   'If SetAccountingBooked
      If SetWageBooked Then
        LFileRow.IsWageBooked = True
        LFileRow.WageDataID = WageDataID
      End If   'If SetWageBooked
      LFileRow.AcceptChanges()
    End If   'If L_FileID >= 0
    If R_FileID >= 0 Then
      ' R rows take only the accounting flag; SetWageBooked is ignored here.
      Dim RFileRow As NorroDex.tabStore_R_FileRow = MyConverter.Stores_R_Files.FindByR_FileID(R_FileID)
      If SetAccountingBooked Then
        RFileRow.IsAccountingBooked = True
        RFileRow.AccountingDataID = AccountingDataID
      End If   'If SetAccountingBooked
      RFileRow.AcceptChanges()
    End If   'If R_FileID >= 0
  End Sub   'SetFlags

  Friend Function Get_A_FileRecordDescription(ByVal A_FileRecordTypeID As Integer) As String
    Return GetFieldName(A_FileRecordTypeID, False, -1, -1)
  End Function 'Get_A_FileRecordDescription
  Friend Function Get_A_FileRecordType(ByVal A_FileRecordTypeID As Integer) As Integer
    Dim result As Integer = -1
    ' Returns the RecordType of the first matching row, or -1 if the ID is unknown.
    Using rv As New DataView(MyConverter.A_FileRecordTypes, "A_FileRecordTypeID=" & A_FileRecordTypeID.ToString, "",
                             DataViewRowState.CurrentRows)
      If rv.Count > 0 Then
        result = CType(rv(0).Row, NorroDex.tab_A_FileRecordTypesRow).RecordType
      End If  'If rv.Count > 0
    End Using 'Dataview
    Return result
  End Function 'Get_A_FileRecordType
  Friend Function Get_L_FilePaymentTypeDescription(ByVal L_FilePaymentID As Integer) As String
    Return GetFieldName(-1, False, L_FilePaymentID, -1)
  End Function   'Get_L_FilePaymentTypeDescription
  Friend Function Get_R_FilePaymentTypeDescription(ByVal R_FilePaymentID As Integer) As String
    Return GetFieldName(-1, False, -1, R_FilePaymentID)
  End Function   'Get_R_FilePaymentTypeDescription
  Private Function GetFieldName(ByVal A_FileRecordTypeID As Integer, ByVal Get_K_FileFieldName As Boolean,
                                ByVal L_FilePaymentTypeID As Integer, ByVal R_FilePaymentTypeID As Integer) As String
    Dim result As String = ""
    Dim ParamCount As Integer = 0
    If A_FileRecordTypeID >= 0 Then ParamCount += 1
    If Get_K_FileFieldName Then ParamCount += 1
    If L_FilePaymentTypeID >= 0 Then ParamCount += 1
    If R_FilePaymentTypeID >= 0 Then ParamCount += 1
    ' Exactly one selector must be given. Returns an empty string when the ID is not found. L and
    ' R types are searched only among this store's payment types.
    If ParamCount = 0 Then Throw New ArgumentException("Mindestens ein Parameter muss angegeben werden!")
    If ParamCount > 1 Then Throw New ArgumentException("Nur einer der vier Parameter darf >= 0 sein!")
    If A_FileRecordTypeID >= 0 Then
      For Each AFileRecordType As NorroDex.tab_A_FileRecordTypesRow In A_FileRecordTypes.Rows()
        If AFileRecordType.A_FileRecordTypeID = A_FileRecordTypeID Then
          result = AFileRecordType.RecordDescription
          Exit For
        End If   'If AFileRecordType.A_FileRecordTypeID = A_FileRecordTypeID
      Next AFileRecordType
    End If   'If A_FileRecordTypeID >= 0
    ' A K-file entry has no lookup of its own.
    If Get_K_FileFieldName Then
      result = "Kassendifferenz"
    End If   'If Get_K_FileFieldName
    If L_FilePaymentTypeID >= 0 Then
      For Each drv As DataRowView In L_FilePaymentTypes
        Dim LFilePaymentTypeRow As NorroDex.tabStore_L_FilePaymentTypesRow = drv.Row
        If LFilePaymentTypeRow.L_FilePaymentTypeID = L_FilePaymentTypeID Then
          result = LFilePaymentTypeRow.PaymentTypeDescription
        End If   'If LFilePaymentTypeRow.L_FilePaymentTypeID = L_FilePaymentTypeID
      Next drv
    End If   'If L_FilePaymentTypeID >= 0
    If R_FilePaymentTypeID >= 0 Then
      For Each drv As DataRowView In R_FilePaymentTypes
        Dim RFilePaymentTypeRow As NorroDex.tabStore_R_FilePaymentTypesRow = drv.Row
        If RFilePaymentTypeRow.R_FilePaymentTypeID = R_FilePaymentTypeID Then
          result = RFilePaymentTypeRow.PaymentTypeDescription
        End If   'If RFilePaymentTypeRow.R_FilePaymentTypeID = R_FilePaymentTypeID
      Next drv
    End If   'If R_FilePaymentTypeID >= 0
    Return result
  End Function   'GetFieldName

  ''' <summary>Gibt einen Vorkassensatz als lesbaren Text zurück</summary>
  ''' <param name="PettyCashEntry">Der darzustellende Vorkassensatz</param>
  ''' <returns>Mehrzeiliger Text mit Kopfdaten und einer Zeile mit Datum, Beleg, Betrag, Buchungstext und Buchungskennzeichen</returns>
  Friend Function PettyCashToString(ByVal PettyCashEntry As PettyCashEntry) As String
    Dim result As String = ""
    Dim Line As New System.Text.StringBuilder
    Dim PersNo As String = PettyCashEntry.No.ToString
    Dim IsKFile As Boolean = False
    ' GetFieldName accepts only one selector. An entry with none of its record type, K-file ID, L
    ' or R payment type set makes it throw.
    If PettyCashEntry.KFileID >= 0 Then
      IsKFile = True
    End If   'If PettyCashEntry.KFileID >= 0
    result = "Kd.- Lief.- Pers-Nr. : " & PersNo & vbCrLf &
             "Kd.- Lief.- Pers-Name: " & PettyCashEntry.Name & vbCrLf &
             "Petty-Cash-Satzart   : " & GetFieldName(PettyCashEntry.A_FileRecordTypeID, IsKFile, PettyCashEntry.LFilePaymentTypeID, PettyCashEntry.RFilePaymentTypeID)

    Line.Append(Format(PettyCashEntry.BookingDate, "dd.MM.yy"))
    ' Columns start at fixed offsets: date 0, document number 11, amount 23, booking text 33, wage
    ' flag 65, accounting flag 71. The date takes 8 characters, so 3 spaces bring the line to 11.
    Line.Append(Convert.ToChar(" "), 11 - Line.Length)
    Dim DocNo As String = PettyCashEntry.DocNo.ToString
    Line.Append(DocNo)
    ' Append throws ArgumentOutOfRangeException on a negative repeat count, so the document number
    ' may take at most 12 characters. For example, 4711 ends at 15, and 8 spaces pad the line to
    ' 23.
    Line.Append(Convert.ToChar(" "), 23 - Line.Length)
    Line.Append(Format(PettyCashEntry.Amount, "0.00"))
    ' Format uses the current culture's decimal separator. For example, -1234.5 gives 8 characters
    ' and 2 spaces pad to 33. An amount text over 10 characters makes this count negative and
    ' throws.
    Line.Append(Convert.ToChar(" "), 33 - Line.Length)
    ' Trim drops the joining space when one of the two texts is empty. The 25-character limit
    ' keeps the text between columns 33 and 58, before the padding to 65.
    Dim BookingText As String = (PettyCashEntry.BookingText1 & " " & PettyCashEntry.BookingText2).Trim
    If BookingText.Length <= 25 Then
      Line.Append(BookingText)
    End If   'If BookingText.Length <= 25
    Line.Append(Convert.ToChar(" "), 65 - Line.Length)
    If PettyCashEntry.IsWageBooked Then
      Line.Append("Ja")
    Else
      Line.Append("Nein")
    End If   'If PettyCashEntry.IsWageBooked
    Line.Append(Convert.ToChar(" "), 71 - Line.Length)
    If PettyCashEntry.IsAccountingBooked Then
      Line.Append("Ja")
    Else
      Line.Append("Nein")
    End If   'If PettyCashEntry.IsAccountingBooked

    If BookingText.Length <= 25 Then
      result = result & vbCrLf & vbCrLf &
               "Buchungs-  Beleg                                                 verb. verb." & vbCrLf &
               "Datum        Nr        Betrag    Buchungstext                    Lohn  Fibu" & vbCrLf &
               Line.ToString
    Else
      Dim RemainingLength As Integer = BookingText.Length
      Dim Position As Integer = 0
      Dim WrappedText As String = ""
      ' Text over 25 characters goes below the line in chunks of 75. For example, 160 characters
      ' give lines of 75, 75 and 10. Position is 0 only for the first chunk, so no line break
      ' comes before it.
      Do While RemainingLength > 0
        Dim PartLength As Integer = RemainingLength
        If RemainingLength > 75 Then
          PartLength = 75
        End If   'If RemainingLength > 75
        If Position > 0 Then
          WrappedText &= vbCrLf
        End If   'If Position > 0
        WrappedText &= BookingText.Substring(Position, PartLength)
        Position += PartLength
        RemainingLength -= PartLength
      Loop
      Line.Append(vbCrLf)
      Line.Append(WrappedText)
      result = result & vbCrLf & vbCrLf &
               "Buchungs-  Beleg                                                 verb. verb." & vbCrLf &
               "Datum        Nr        Betrag                                    Lohn  Fibu" & vbCrLf &
               "Buchuntgstext" & vbCrLf &
               Line.ToString
    End If   'If BookingText.Length <= 25
    Return result
  End Function   'PettyCashToString

  ''' <summary>Gibt die Vorkassendaten, die bearbeitet werden sollen aus den Tagesdaten und den Rohdaten zurück.</summary>
  ''' <returns>Gibt die Vorkassendaten, die bearbeitet werden sollen in einer List(Of PettyCashEntry) zurück</returns>
  Friend Function GetData() As List(Of PettyCashEntry)
    Return GetData(-1, False, -1, -1, Nothing)
  End Function   'GetData

  ''' <summary>Gibt die Vorkassendaten, die bearbeitet werden sollen aus den Tagesdaten und den Rohdaten zurück.</summary>
  ''' <param name="drCashAccountingTemplate">Bestimmt die Art der Kassenbuchungsvorlage und ihre Feldzuordnungen</param>
  ''' <param name="BookingDate">Nur Datensätze mit diesem Belegdatum werden geliefert, oder, wenn BookingDate leer ist, alle Datensätze</param>
  ''' <returns>Gibt die Vorkassendaten, die bearbeitet werden sollen in einer List(Of PettyCashEntry) zurück</returns>
  Friend Function GetData(ByVal drCashAccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow, ByVal BookingDate As Date) As List(Of PettyCashEntry)
    ' Returns Nothing, not an empty list, when the accounting field maps to no A record type, L
    ' payment type or R payment type. K-file data cannot be selected this way. The field must
    ' exist, and more than one mapped ID makes the worker throw.
    Dim result As List(Of PettyCashEntry) = Nothing
    Dim CashAccountingField As NorroDex.tabStoreCashAccountingFieldsRow = MyConverter.StoresCashAccountingFields.FindByCashAccountingFieldID(drCashAccountingTemplate.CashAccountingFieldID)
    If Not CashAccountingField.A_FileRecordTypeID = -1 Or
       Not CashAccountingField.L_FilePaymentTypeID = -1 Or
       Not CashAccountingField.R_FilePaymentTypeID = -1 Then
      result = GetData(CashAccountingField.A_FileRecordTypeID, False, CashAccountingField.L_FilePaymentTypeID, CashAccountingField.R_FilePaymentTypeID, BookingDate)
    End If
    Return result
  End Function   'GetData
  ''' <summary>Gibt die Vorkassendaten, die bearbeitet werden sollen aus den Tagesdaten und den Rohdaten zurück.</summary>
  ''' <param name="drCashAccountingTemplate">Bestimmt die Art der Kassenbuchungsvorlage und ihre Feldzuordnungen</param>
  ''' <returns>Gibt die Vorkassendaten, die bearbeitet werden sollen in einer List(Of PettyCashEntry) zurück</returns>
  Friend Function GetData(ByVal drCashAccountingTemplate As NorroDex.tabStoreCashAccountingTemplatesRow) As List(Of PettyCashEntry)
    ' Nothing as a Date is Date.MinValue, which the worker treats as no date filter.
    Return GetData(drCashAccountingTemplate, Nothing)
  End Function   'GetData

  Private Function GetData(ByVal A_FileRecordTypeID As Integer, ByVal GetKFileData As Boolean, ByVal L_FilePaymentTypeID As Integer, ByVal R_FilePaymentTypeID As Integer) As List(Of PettyCashEntry)
    Return GetData(A_FileRecordTypeID, GetKFileData, L_FilePaymentTypeID, R_FilePaymentTypeID, Nothing)
  End Function   'GetData
  ''' <summary>Gibt die Vorkassendaten, die bearbeitet werden sollen aus den Tagesdaten und den Rohdaten zurück.</summary>
  ''' <param name="A_FileRecordTypeID">Id der Satzart oder -1 wenn die Id ignoriert werden soll</param>
  ''' <param name="GetKFileData">Bestimmt, ob bei der Suche K-Filesätze einbezogen werden sollen</param>
  ''' <param name="L_FilePaymentTypeID">Id der Zahlungsart oder -1, wenn die Auswahl nicht über die Zahlungsart erfolgt</param>
  ''' <param name="R_FilePaymentTypeID">Id der Kartenart oder -1, wenn die Auswahl nicht über die Zahlungsart erfolgt</param>
  ''' <param name="BookingDate">Nur Datensätze mit diesem Belegdatum werden geliefert, oder, wenn BookingDate leer ist, alle Datensätze</param>
  ''' <returns>Gibt die Vorkassendaten, die bearbeitet werden sollen in einer List(Of PettyCashEntry) zurück</returns>
  Private Function GetData(ByVal A_FileRecordTypeID As Integer, ByVal GetKFileData As Boolean, ByVal L_FilePaymentTypeID As Integer, ByVal R_FilePaymentTypeID As Integer, ByVal BookingDate As Date) As List(Of PettyCashEntry)
    Dim result As New List(Of PettyCashEntry)
    Dim GetAllFilesA As Boolean = False

    '-1-Die Parameter prüfen
    Dim ParamCount As Integer = 0
    If A_FileRecordTypeID >= 0 Then ParamCount += 1
    If GetKFileData Then ParamCount += 1
    If L_FilePaymentTypeID >= 0 Then ParamCount += 1
    If R_FilePaymentTypeID >= 0 Then ParamCount += 1
    ' With no selector all four files are read, not only the A-file.
    If ParamCount = 0 Then
      GetAllFilesA = True
    End If
    If ParamCount > 1 Then Throw New ArgumentException("Nur einer der vier Parameter darf >= 0 sein!")

    '-2-Erzeugt einen String, um die Daten nach "Belegdatum" zu filtern
    Dim DateString As String = ""
    ' Date.MinValue, which is what Nothing gives for a Date, means no date filter, so the minimum
    ' date cannot itself be selected. The filter tests equality, so a BookingDate with a time part
    ' does not match.
    If Not BookingDate = Nothing Then
      DateString = " AND BookingDate=#" & Format(BookingDate, "MM/dd/yyyy") & "#"
    End If 'If Not BookingDate = Nothing


    '-3-A-File
    If (A_FileRecordTypeID >= 0 Or GetAllFilesA) Then
      Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString
      If Not GetAllFilesA Then
        ' An unknown record type ID translates to RecordType -1.
        Filter &= " AND RecordType=" & Get_A_FileRecordType(A_FileRecordTypeID).ToString & DateString
      Else
        Filter &= DateString
      End If

      Using dvAFileData As New DataView(MyConverter.Stores_A_Files, Filter, "BookingDate, DocumentNo", DataViewRowState.CurrentRows)
        If dvAFileData.Count > 0 Then
          For Each drv As DataRowView In dvAFileData
            Dim AFileRow As NorroDex.tabStore_A_FileRow = drv.Row
            Dim PettyCashEntry As PettyCashEntry = ConvertAFileRowToPettyCashEntry(AFileRow)
            result.Add(PettyCashEntry)
          Next drv
        End If   'If dvAFileData.Count > 0
      End Using
    End If   'If A_FileRecordTypeID >= 0

    '-4-K-File z.B.Kassendifferenz
    If MyConverter.Licence.WageLicence Then
      If Not MyStore.ToshibaTec.Wage.WageProperties.CashDifferenceViaPettyCash Then
        If GetKFileData Or GetAllFilesA Then
          Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString & DateString
          Using dvKFileData As New DataView(MyConverter.Stores_K_Files, Filter, "BookingDate, StaffNumber", DataViewRowState.CurrentRows)
            If dvKFileData.Count > 0 Then
              For Each drv As DataRowView In dvKFileData
                Dim KFileRow As NorroDex.tabStore_K_FileRow = drv.Row
                Dim PettyCashEntry As PettyCashEntry = ConvertKFileRowToPettyCashEntry(KFileRow)
                result.Add(PettyCashEntry)
              Next drv
            End If   'If dvKFileData.Count > 0
          End Using
        End If   'If GetKFileData
      End If   'Not If MyStore.ToshibaTec.Wage.WageProperties.CashDifferenceViaPettyCash
    End If   'If MyConverter.Licence.WageLicence

    '-5-L-File
    If L_FilePaymentTypeID >= 0 Or GetAllFilesA Then
      ' Deleted L rows are filtered out here and again by the converter, which returns an empty
      ' entry for them.
      Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString & " AND IsDeleted=False"
      If Not GetAllFilesA Then
        Filter &= " AND L_FilePaymentTypeID=" & L_FilePaymentTypeID.ToString & DateString
      Else
        Filter &= DateString
      End If
      Using dvLFileData As New DataView(MyConverter.Stores_L_Files, Filter, "BookingDate, DocumentNo", DataViewRowState.CurrentRows)
        If dvLFileData.Count > 0 Then
          For Each drv As DataRowView In dvLFileData
            Dim LFileRow As NorroDex.tabStore_L_FileRow = drv.Row
                    Dim PettyCashEntry As PettyCashEntry = ConvertLFileRowToPettyCashEntry(LFileRow, False)
                    If Not PettyCashEntry.IsEmpty Then
                        result.Add(PettyCashEntry)
                    End If
          Next drv
        End If   'If dvLFileData.Count > 0
      End Using
    End If   'If L_FilePaymentTypeID >= 0

    '-6-R-File
    If R_FilePaymentTypeID >= 0 Or GetAllFilesA Then
      Dim Filter As String = "StoreID=" & MyStore.StoreID.ToString
      If Not GetAllFilesA Then
        Filter &= " AND R_FilePaymentTypeID=" & R_FilePaymentTypeID.ToString & DateString
      Else
        Filter &= DateString
      End If
      Using dvRFileData As New DataView(MyConverter.Stores_R_Files, Filter, "BookingDate", DataViewRowState.CurrentRows)
        If dvRFileData.Count > 0 Then
          For Each drv As DataRowView In dvRFileData
            Dim RFileRow As NorroDex.tabStore_R_FileRow = drv.Row
            Dim PettyCashEntry As PettyCashEntry = ConvertRFileRowToPettyCashEntry(RFileRow)
            result.Add(PettyCashEntry)
          Next drv
        End If   'If dvRFileData.Count > 0
      End Using
    End If   'If R_FilePaymentTypeID >= 0

    ' Entries come grouped by file in the order A, K, L, R. Each group is sorted by its own view
    ' order, not by date across files.
    Return result
  End Function   'GetData

  Friend Function ConvertAFileRowToPettyCashEntry(ByVal drAFile As NorroDex.tabStore_A_FileRow) As PettyCashEntry
    Dim result As New PettyCashEntry
    With result
      .IsEmpty = False
      .AFileID = drAFile.A_FileID
      ' -1 when the record type is unknown. GetPettyCashType then throws, so such a row cannot be
      ' converted.
      .A_FileRecordTypeID = Get_A_FileRecordTypeID(drAFile.RecordType)
      .KFileID = -1
      .LFileID = -1
      .LFilePaymentTypeID = -1
      .RFileID = -1
      .RFilePaymentTypeID = -1
      .FileName = ""

      .DocNo = drAFile.DocumentNo
      Try
        ' A numeric document number loses its leading zeros, so 000123 becomes 123. Text, or a
        ' value outside the Int32 range, stays as stored.
        .DocNo = Convert.ToInt32(drAFile.DocumentNo).ToString
      Catch ex As Exception
        'Zahlenvergleich hat nicht funktioniert, also Wert so übernehmen wie er in der Tabelle steht
      End Try

      .No = drAFile.No
      ' The A-file amount keeps its stored sign; only L-file expenses are negated.
      .Amount = drAFile.Amount
      .Currency = "EUR"

      .Name = drAFile.Name
      .BookingDate = drAFile.BookingDate
      .BookingText1 = drAFile.BookingText
      .BookingText2 = ""
      .Account = 0
      .PettyCashTypeOriginal = GetPettyCashType(drAFile, True)
      .PettyCashTypeReal = GetPettyCashType(drAFile, False)
      .IsAccountingBooked = drAFile.IsAccountingBooked
      .IsWageBooked = drAFile.IsWageBooked
    End With
    Return result
  End Function   'ConvertAFileRowToPettyCashEntry
  Friend Function ConvertKFileRowToPettyCashEntry(ByVal drKFile As NorroDex.tabStore_K_FileRow) As PettyCashEntry
    Dim result As New PettyCashEntry
    With result
      .IsEmpty = False
      .AFileID = -1
      .A_FileRecordTypeID = -1
      .KFileID = drKFile.K_FileID
      .LFileID = -1
      .LFilePaymentTypeID = -1
      .RFileID = -1
      .RFilePaymentTypeID = -1
      .FileName = drKFile.K_FileName
      .DocNo = ""

      .No = drKFile.StaffNumber
      .Name = drKFile.Name
      .Amount = drKFile.CashDifference
      .Currency = "EUR"

      .BookingDate = drKFile.BookingDate
      .BookingText1 = ""
      .BookingText2 = ""
      .Account = 0
      .PettyCashTypeOriginal = PettyCashTypes.Difference
      .PettyCashTypeReal = PettyCashTypes.Difference
      ' K rows are never accounting-booked in this class; SetFlags stores only their wage link.
      .IsAccountingBooked = False
      .IsWageBooked = drKFile.IsWageBooked
    End With
    Return result
  End Function   'ConvertKFileRowToPettyCashEntry
  Friend Function ConvertLFileRowToPettyCashEntry(ByVal drLFile As NorroDex.tabStore_L_FileRow, ByVal DeletedToo As Boolean) As PettyCashEntry
    Dim result As New PettyCashEntry
    result.IsEmpty = True   'Im Standard ist die Rückgabe leer (kann z.B. gelöschte Sätze überspringen)

    Dim IsLFileOk As Boolean = True
    ' Unless DeletedToo is True, a deleted row gives an entry with IsEmpty True.
    If Not DeletedToo And drLFile.IsDeleted Then IsLFileOk = False
    If IsLFileOk Then
      result = New PettyCashEntry

      With result
        .IsEmpty = False
        .AFileID = -1             'L-Daten wurden nicht aus A-Dateien erzeugt!
        .A_FileRecordTypeID = -1  'L-Daten wurden nicht aus A-Dateien erzeugt!
        .KFileID = -1
        .LFileID = drLFile.L_FileID
        ' -1 if the payment type is not among this store's types; GetPettyCashType then throws.
        .LFilePaymentTypeID = Get_L_FilePaymentID(drLFile.PaymentType)

        .RFileID = -1
        .RFilePaymentTypeID = -1
        .FileName = drLFile.L_Filename

        .DocNo = drLFile.DocumentNo.ToString
        .No = drLFile.No
        .Name = ""
        .Amount = drLFile.Value
        If Not drLFile.IsRevenue Then
          ' Example: Value 12.50 with IsRevenue False gives Amount -12.50.
          .Amount *= -1   'Darauf achten: Ausgaben aus den Originalwerten sind negativ!
        End If   'If Not drLFile.IsRevenue
        .Currency = "EUR"
        .BookingDate = drLFile.BookingDate
        .BookingText1 = drLFile.BookingText1
        .BookingText2 = drLFile.BookingText2
        .Account = drLFile.Account
        .PettyCashTypeOriginal = GetPettyCashType(drLFile, True)
        .PettyCashTypeReal = GetPettyCashType(drLFile, False)
        .IsAccountingBooked = drLFile.IsAccountingBooked
        .IsWageBooked = drLFile.IsWageBooked
      End With
    End If   'If IsLFileOk

    Return result
  End Function   'ConvertLFileRowToPettyCashEntry
  Friend Function ConvertRFileRowToPettyCashEntry(ByVal drRFile As NorroDex.tabStore_R_FileRow) As PettyCashEntry
    ' IsEmpty is not set and so stays False; R rows are never skipped.
    Dim result As New PettyCashEntry

    With result
      .AFileID = -1             'R-Daten wurden nicht aus A-Dateien erzeugt!
      .A_FileRecordTypeID = -1  'R-Daten wurden nicht aus A-Dateien erzeugt!
      .KFileID = -1             'R-Daten wurden nicht aus K-Dateien erzeugt!
      .LFileID = -1             'R-Daten wurden nicht aus L-Dateien erzeugt!
      .LFilePaymentTypeID = -1
      .RFileID = drRFile.R_FileID
      .RFilePaymentTypeID = Get_R_FilePaymentID(drRFile.PaymentType)
      .FileName = drRFile.R_Filename
      .DocNo = ""
      ' R rows carry no person, so No is 0. The amount keeps its stored sign.
      .No = 0
      .Name = ""
      .Amount = drRFile.Value
      .Currency = "EUR"
      .BookingDate = drRFile.BookingDate
      .BookingText1 = ""
      .BookingText2 = ""
      .Account = drRFile.Account
      'Bei Vorkassendaten der Elektronikfiles (z.B. Kartenzahlungen) müssen wir den Satz nicht verarbeiten, sondern nur als bearbeitet kennzeichnen
      .PettyCashTypeOriginal = PettyCashTypes.Card
      .PettyCashTypeReal = PettyCashTypes.Card
      .IsAccountingBooked = drRFile.IsAccountingBooked
      ' R entries are never wage-relevant; SetFlags and ResetFlags touch only their accounting
      ' flag.
      .IsWageBooked = False
    End With
    Return result
  End Function 'ConvertRFileRowToPettyCashEntry

  ''' <summary>
  ''' Returns the ID of the first row with this RecordType, or -1 when none matches.
  ''' </summary>
  Private Function Get_A_FileRecordTypeID(ByVal AFileRecordType As Integer) As Integer
    Dim result As Integer = -1
    For Each RecordTypeRow As NorroDex.tab_A_FileRecordTypesRow In A_FileRecordTypes.Rows()
      If RecordTypeRow.RecordType = AFileRecordType Then
        result = RecordTypeRow.A_FileRecordTypeID
        Exit For
      End If   'If RecordTypeRow.RecordType = AFileRecordType 
    Next RecordTypeRow
    Return result
  End Function   'Get_A_FileRecordTypeID

  ''' <summary>
  ''' Searches only this store's payment types; returns -1 when none matches.
  ''' </summary>
  Private Function Get_L_FilePaymentID(ByVal PaymentType As Integer) As Integer
    Dim result As Integer = -1
    For Each drv As DataRowView In L_FilePaymentTypes
      Dim L_FilePaymentTypeRow As NorroDex.tabStore_L_FilePaymentTypesRow = drv.Row
      If L_FilePaymentTypeRow.PaymentType = PaymentType Then
        result = L_FilePaymentTypeRow.L_FilePaymentTypeID
        Exit For
      End If   'If L_FilePaymentTypeRow.PaymentType = PaymentType 
    Next drv
    Return result
  End Function   'Get_L_FilePaymentID
  Private Function Get_R_FilePaymentID(ByVal PaymentType As Integer) As Integer
    Dim result As Integer = -1
    For Each drv As DataRowView In R_FilePaymentTypes
      Dim RFilePaymentTypeRow As NorroDex.tabStore_R_FilePaymentTypesRow = drv.Row
      If RFilePaymentTypeRow.PaymentType = PaymentType Then
        result = RFilePaymentTypeRow.R_FilePaymentTypeID
        Exit For
      End If   'If RFilePaymentTypeRow.PaymentType = PaymentType 
    Next drv
    Return result
  End Function   'Get_R_FilePaymentID

  ''' <summary>Bestimmt, ob es sich bei der ermittelten Vorkasse um eine vom Wert her gleichgroße (Buchung-) Unterlegung handelt</summary>
  ''' <param name="Bookingtext">Der zu untersuchende Buchungstext</param>
  ''' <returns>True, wenn es eine Differenz ist, sonst False</returns>
  Private Function IsDifference(ByVal Bookingtext As String) As Boolean
    Dim result As Boolean = False
    Dim MayCheck As Boolean = True
    Bookingtext = Bookingtext.Replace(" ", "")
    Bookingtext = Bookingtext.ToUpper
    If MayCheck AndAlso (Bookingtext.Contains("KASSE") And Bookingtext.Contains("DIFF")) Then
      result = True
      MayCheck = False
    End If 'AndAlso Bookingtext.Contains("KASSE") And Bookingtext.Contains("DIFF")
    If MayCheck AndAlso (Bookingtext.Contains("KASSE") And Bookingtext.Contains("MINUS")) Then
      result = True
      MayCheck = False
    End If
    If MayCheck AndAlso (Bookingtext.Contains("SAFE") And Bookingtext.Contains("DIFF")) Then
      result = True
      MayCheck = False
    End If 'AndAlso Bookingtext.Contains("SAFE") And Bookingtext.Contains("DIFF")

    Return result
  End Function 'IsDifference

  Private Function GetPettyCashType(ByVal AFileRow As NorroDex.tabStore_A_FileRow, ByVal GetOriginal As Boolean) As PettyCashTypes
    ' Without any mapping row for the store, or without one for this record type, the result is
    ' Petty.
    Dim result As PettyCashTypes = PettyCashTypes.Petty
    Dim RecordTypeID As Integer = -1

    '1-Prüfen welche A-File-Satzart verwendet wird
    RecordTypeID = Get_A_FileRecordTypeID(AFileRow.RecordType)
    ' A record type missing from the type table stops the conversion with ApplicationException.
    If RecordTypeID = -1 Then
      Throw New ApplicationException("RecordType-ID A-File für A-FileSatz " & AFileRow.RecordType.ToString)
    End If   'If RecordTypeID = -1

    '2-Prüfen ob diese Satzart irgendwelchen Lohnvorgängen zugeordnet sind (Sonst Kasse)
    If WagePettyMappings.Count > 0 Then
      For Each drvWagePettyMappings As DataRowView In WagePettyMappings
        Dim WagePettyMapping As NorroDex.tabStoreWagePettyMappingRow = drvWagePettyMappings.Row
        If WagePettyMapping.A_FileRecordTypeID = RecordTypeID Then
          ' If both flags are set, Advance wins because it is tested last. Exit For means only the
          ' first mapping for the type counts.
          If WagePettyMapping.IsWageMapped Then result = PettyCashTypes.Wage
          If WagePettyMapping.IsWageAdvanceMapped Then
            result = PettyCashTypes.Advance
          End If   'If WagePettyMapping.IsWageAdvanceMapped
          Exit For
        End If   'If WagePettyMapping.A_FileRecordTypeID = RecordTypeID
      Next drvWagePettyMappings

      ' Only the real type is corrected: a wage or advance booking whose text names a cash
      ' difference becomes Difference.
      If Not GetOriginal Then
        If (result = PettyCashTypes.Wage Or result = PettyCashTypes.Advance) AndAlso
           IsDifference(AFileRow.BookingText) Then
          result = PettyCashTypes.Difference
        End If 'If (result = PettyCashTypes.Wage or result = PettyCashTypes.Advance)
      End If   'If Not GetOriginal
    End If   'If WagePettyMappings.Count > 0

    Return result
  End Function   'GetPettyCashType
  Friend Function GetPettyCashType(ByVal LFileRow As NorroDex.tabStore_L_FileRow, ByVal GetOriginal As Boolean) As PettyCashTypes
    Dim result As PettyCashTypes = PettyCashTypes.Petty
    Dim PaymentTypeID As Integer = -1

    '1-Prüfen welche Zahlungsart verwendet wird
    PaymentTypeID = Get_L_FilePaymentID(LFileRow.PaymentType)
    If PaymentTypeID = -1 Then
      Throw New ApplicationException("Payment-ID L-File für Zahlungsart " & LFileRow.PaymentType.ToString & ", " & LFileRow.PaymentTypeDescription & " konnte nicht ermittelt werden!")
    End If   'If PaymentTypeID = -1

    '2-Prüfen ob diese Zahlungsart irgendwelchen Lohnvorgängen zugeordnet sind (Sonst Kasse)
    If WagePettyMappings.Count > 0 Then
      For Each drvWagePettyMappings As DataRowView In WagePettyMappings
        Dim WagePettyMapping As NorroDex.tabStoreWagePettyMappingRow = drvWagePettyMappings.Row
        If WagePettyMapping.L_FilePaymentTypeID = PaymentTypeID Then
          ' Later tests override earlier ones: WorkWear beats Advance, and Advance beats Wage.
          If WagePettyMapping.IsWageMapped Then result = PettyCashTypes.Wage

          If WagePettyMapping.IsWageAdvanceMapped Then result = PettyCashTypes.Advance

          If WagePettyMapping.IsWorkWearMapped Then
            result = PettyCashTypes.WorkWear
          End If   'If WagePettyMapping.IsWorkWearMapped
          Exit For
        End If   'If WagePettyMapping.L_FilePaymentTypeID = PaymentTypeID
      Next drvWagePettyMappings

      If Not GetOriginal Then
        ' Both booking texts and the payment type description are joined. IsDifference removes the
        ' spaces, so KASSE in one field and DIFF in another still match. WorkWear is never changed
        ' into Difference.
        If (result = PettyCashTypes.Wage Or result = PettyCashTypes.Advance) AndAlso
           IsDifference(LFileRow.BookingText1 & " " & LFileRow.BookingText2 & " " & LFileRow.PaymentTypeDescription) Then
          result = PettyCashTypes.Difference
        End If 'If (result = PettyCashTypes.Wage or result = PettyCashTypes.Advance)
      End If   'If Not GetOriginal
    End If   'If WagePettyMappings.Count > 0
    Return result
  End Function   'GetPettyCashType
#End Region 'Methods

End Class 'ToshibaTecPettyCash
