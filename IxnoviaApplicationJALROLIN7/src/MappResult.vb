''' <summary>
''' Read-only result that bundles a list of map items with a rate and a latest OP item date, all set
''' by the constructor.
''' </summary>
Friend Class MappResult

    Friend Sub New(mappings As List(Of MapItem), mapRate As Decimal, latestOPItemDate As Date)
        _Mappings = mappings
        _MapRate = mapRate
        _LatestOPItemDate = latestOPItemDate
    End Sub

    Friend ReadOnly Property MapRate As Decimal = 0
    Friend ReadOnly Property Mappings As List(Of MapItem)

    Friend ReadOnly Property LatestOPItemDate As Date
End Class
