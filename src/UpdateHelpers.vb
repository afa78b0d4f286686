''' <summary>
''' Provides case-insensitive lookups that the database update classes use to make schema changes
''' only when a table or column is missing or present.
''' </summary>
Friend Class UpdateHelpers

    ''' <summary>
    ''' Compares upper-cased names in a linear scan, so "sPecialwageexport" matches
    ''' "SpecialWageExport". A Nothing table or name throws before any match is attempted.
    ''' </summary>
    Friend Shared Function ColumnExits(Table As DataTable, ColumnName As String) As Boolean
        Dim RetValue As Boolean = False
        ColumnName = ColumnName.ToUpper
        For Each Column As DataColumn In Table.Columns
            If Column.ColumnName.ToUpper = ColumnName Then
                RetValue = True
                Exit For
            End If
        Next
        Return RetValue
    End Function

    Friend Shared Function TableExists(ByVal TempDataSet As DataSet, ByVal TableName As String) As Boolean
        Dim RetValue As Boolean = False
        TableName = TableName.ToUpper
        ' A Nothing data set yields False, but a Nothing TableName has already thrown on ToUpper
        ' above.
        If Not TempDataSet Is Nothing Then
            For Each Table As DataTable In TempDataSet.Tables
                If Table.TableName.ToUpper = TableName Then
                    RetValue = True
                    Exit For
                End If
            Next
        End If
        Return RetValue
    End Function

End Class
