''' <summary>
''' Performs a version-only migration from 20.7.1 to 20.9.1. It backs up the file, sets the version
''' row to 20.9.1 and rewrites the XML without any schema or data change.
''' </summary>
Class Update_20_7_1_20_9_1

    Private _Converter As Converter

    Friend Sub New(ByVal Converter As Converter)
        _Converter = Converter
    End Sub

    Friend Function Update(ByVal dataBaseFileName As String) As String

        Dim BackupPath As String = _Converter.BackupDataBase(dataBaseFileName,
                                                  "GarriZaData_20_7_1_To_20_9_1.XML")

        Dim ConverterDataSet As New DataSet

        ConverterDataSet.ReadXml(dataBaseFileName)

        ConverterDataSet.Tables("tabDataBaseVersion").Rows(0).Item("Version") = "20.9.1"
        ConverterDataSet.Tables("tabDataBaseVersion").AcceptChanges()

        ConverterDataSet.AcceptChanges()
        ConverterDataSet.WriteXml(dataBaseFileName)

        Return BackupPath

    End Function
End Class
