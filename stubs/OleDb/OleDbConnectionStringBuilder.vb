' Stand-in for System.Data.OleDb.OleDbConnectionStringBuilder, whose constructor throws under Mono
' ("OleDb is not implemented"): the members UConnDiag calls, on Mono's real
' DbConnectionStringBuilder, which builds the same key=value string.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder

        Public Property Provider As String
            Get
                Return CStr(Value("Provider", ""))
            End Get
            Set(ByVal value As String)
                ' Setting Nothing removes the keyword here, as DbConnectionStringBuilder does,
                ' whereas the OleDb class throws ArgumentNullException.
                Me("Provider") = value
            End Set
        End Property

        Public Property DataSource As String
            Get
                Return CStr(Value("Data Source", ""))
            End Get
            Set(ByVal value As String)
                Me("Data Source") = value
            End Set
        End Property

        Public Property PersistSecurityInfo As Boolean
            Get
                Return CBool(Value("Persist Security Info", False))
            End Get
            Set(ByVal value As Boolean)
                Me("Persist Security Info") = value
            End Set
        End Property

        Private Function Value(ByVal keyword As String, ByVal missing As Object) As Object
            Dim found As Object = Nothing
            Return If(TryGetValue(keyword, found), found, missing)
        End Function
    End Class

End Namespace
