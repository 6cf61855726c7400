Imports System.IO
Imports BriviVan

Public Class MTAWriterTests

    <Fact>
    Public Sub Placeholder()
        Assert.True(True)
    End Sub

End Class
