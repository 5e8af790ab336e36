''' <summary>
''' Prints the Preis that clsPreisfindung finds. Arguments: the Stamm and SysPara connection
''' strings, Kunden-Nr, Artikel-Nr, Menge.
''' </summary>
Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 5 Then
            Console.Error.WriteLine("usage: clPreisfindungExample STAMM SYSPARA KUNDEN-NR ARTIKEL-NR MENGE")
            Return 2
        End If
        Try
            Using finder As New clsPreisfindung(args(0), args(1))
                Dim p As clsPreisfindung.Preis = finder.GetPreis(CInt(args(2)), args(3), CDec(args(4)))
                Console.WriteLine("Art {0}: VK1 {1}, VK {2}, Rabatt {3}, ZusatzRabatt {4}", p.Art, p.VK1, p.VK, p.Rabatt, p.ZusatzRabatt)
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function

End Module
