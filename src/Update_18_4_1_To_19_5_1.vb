''' <summary>
''' Migrates the XML database from 18.4.1 to 19.5.1, backing it up first. It renames the first data
''' support type to SFTP, creates the tabProxyTypes lookup when absent and adds ProxyTypeID to the
''' general options. That ID is derived from whether a proxy server name is set, after which the
''' version is stamped and the file is rewritten.
''' </summary>
Friend Class Update_18_4_1_To_19_5_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update(ByVal DatabaseFileName As String) As String

        Dim BackupPath As String = _Converter.BackupDataBase(DatabaseFileName, _
                                                             "GarriZaData_18_4_1_To_19_5_1.XML")

        Dim ConverterDataSet As New DataSet()

        ConverterDataSet.ReadXml(DatabaseFileName)

        'Die Bezeichnung des FTP-Dienstes soll auf 'SFTP' umbenennt werden
        Dim DataSupportTypesTable As DataTable = ConverterDataSet.Tables("tabDataSupportTypes")
        ' Only the first row is renamed. A missing table or empty table throws before anything is
        ' written.
        DataSupportTypesTable.Rows(0).Item("DataSupportTypeName") = "SFTP"
        DataSupportTypesTable.AcceptChanges()

        ' An existing tabProxyTypes is kept as it is, with no rows added, so only fresh tables get
        ' the four entries.
        If Not UpdateHelpers.TableExists(ConverterDataSet, "tabProxyTypes") Then
            Dim ProxyTypesTable As New DataTable("tabProxyTypes")
            ConverterDataSet.Tables.Add(ProxyTypesTable)

            Dim ProxyTypesIDColumn As New DataColumn("ID", GetType(Integer))
            Dim ProxyTypesDescrColumn As New DataColumn("Description", GetType(String))

            ProxyTypesTable.Columns.Add(ProxyTypesIDColumn)
            ProxyTypesTable.Columns.Add(ProxyTypesDescrColumn)

            Dim ProxyTypesRow As DataRow = ProxyTypesTable.NewRow
            ' -1 with "-" is the "none" entry, and it is the default that ProxyTypeID receives
            ' below.
            ProxyTypesRow.Item("ID") = -1
            ProxyTypesRow.Item("Description") = "-"
            ProxyTypesTable.Rows.Add(ProxyTypesRow)

            Dim ProxyTypesRow0 As DataRow = ProxyTypesTable.NewRow
            ProxyTypesRow0.Item("ID") = 0
            ProxyTypesRow0.Item("Description") = "HTTP-Proxy"
            ProxyTypesTable.Rows.Add(ProxyTypesRow0)

            Dim ProxyTypesRow1 As DataRow = ProxyTypesTable.NewRow
            ProxyTypesRow1.Item("ID") = 1
            ProxyTypesRow1.Item("Description") = "SOCKS 4-Proxy"
            ProxyTypesTable.Rows.Add(ProxyTypesRow1)

            Dim ProxyTypesRow2 As DataRow = ProxyTypesTable.NewRow
            ProxyTypesRow2.Item("ID") = 2
            ProxyTypesRow2.Item("Description") = "SOCKS 5-Proxy"
            ProxyTypesTable.Rows.Add(ProxyTypesRow2)
            ProxyTypesTable.AcceptChanges()
        End If

        Dim GeneralOptionsTable As DataTable = ConverterDataSet.Tables("tabGeneralOptions")

        'Neue Spalte 'ProxyTypeID' hinzufügen
        If Not UpdateHelpers.ColumnExits(GeneralOptionsTable, "ProxyTypeID") Then
            Dim ProxyTypeColumn As DataColumn = New DataColumn("ProxyTypeID", GetType(Integer))
            GeneralOptionsTable.Columns.Add(ProxyTypeColumn)
        End If

        ' Only the first options row is migrated, and any existing ProxyTypeID value is
        ' overwritten.
        With GeneralOptionsTable.Rows(0)
            .Item("ProxyTypeID") = -1 '-> '-' als Standardeinstellung
            'Voreinstellung auf 'HTTP-Proxy' falls Daten gesetzt
            If UpdateHelpers.ColumnExits(GeneralOptionsTable, "ProxyFTPServerName") AndAlso .Item("ProxyFTPServerName").ToString.Length > 0 Then
                .Item("ProxyTypeID") = 0
            End If
        End With

        GeneralOptionsTable.AcceptChanges()

        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "19.5.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(DatabaseFileName)

        Return BackupPath

    End Function


End Class
