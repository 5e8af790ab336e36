''' <summary>
''' A DataTable whose default property gives the row at an index, or Nothing when there is none,
''' so that clsPreisfindung reads its first row as _Artikel(0) and tests it with IsNothing.
''' </summary>
Friend Class clsTabelle
    Inherits DataTable

    Public Sub New(ByVal tableName As String)
        MyBase.New(tableName)
    End Sub

    Default Public ReadOnly Property Zeile(ByVal index As Integer) As DataRow
        Get
            If index < Rows.Count Then Return Rows(index)
            Return Nothing
        End Get
    End Property
End Class
