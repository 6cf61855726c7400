''' <summary>
''' Tells whether a DataRow is live, meaning neither deleted nor detached from a table.
''' </summary>
Friend Class DataSetHelper

    Public Shared Function IsActiveRow(row As DataRow) As Boolean
        Return (row.RowState <> DataRowState.Deleted AndAlso Not row.RowState = DataRowState.Detached)
    End Function

End Class
