Imports Mono.Data.Sqlite

''' <summary>
''' Stamm and SysPara as SQLite files made from the schema that ships with clsPreisfindung, in a
''' folder of their own, with one article, two customers and every setting off.
''' </summary>
Public Class Datenbanken
    Implements IDisposable

    ''' <summary>
    ''' Both hold Jet-style connection strings, the form clsPreisfindung takes. The files behind
    ''' them are SQLite.
    ''' </summary>
    Public ReadOnly Stamm, SysPara As String
    ''' <summary>
    ''' A fresh random folder per instance keeps the two files apart from other runs; Dispose
    ''' deletes it recursively.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        Stamm = Create("Stamm")
        SysPara = Create("SysPara")
        ' Article A1 has list price 100, VK3 80 and two quantity tiers: 5 from 10 pieces and 10
        ' from 50 pieces.
        Exec(Stamm, "INSERT INTO [Artikel] ([Artikel-Nr], [VK1], [VK3], [stmenge1], [strabat1], [stmenge2], [strabat2], " &
             "[Artikelmatrix1], [Artikelmatrix2], [Artikel_Gruppe]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
             "A1", 100, 80, 10, 5, 50, 10, "M1", "M2", "G1")
        ' In the tests, customer 2 (value 3, list L9, group XX) gets the Festpreis 80 when
        ' Festpreislisteab is 3; customer 1 (value 1, list L1, group KG) does not.
        Exec(Stamm, "INSERT INTO [Kunden] VALUES (?, ?, ?, ?, ?)", 1, 0, 1, "L1", "KG")
        Exec(Stamm, "INSERT INTO [Kunden] VALUES (?, ?, ?, ?, ?)", 2, 0, 3, "L9", "XX")
        Setting("Kundenpreisvorang", "N")
        Setting("KundenZusatzRabatt", "N")
        Setting("Festpreislisteab", "0")
    End Sub

    Private Function Create(ByVal name As String) As String
        Dim file As String = IO.Path.Combine(folder, name & ".db")
        ' Runs the schema script name.sql, found beside the test assembly, against a new file of
        ' that name.
        Exec("Data Source=" & file, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".sql")))
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
    End Function

    ''' <summary>Runs sql on a database, its ? placeholders bound to values in order.</summary>
    Public Sub Exec(ByVal connectionString As String, ByVal sql As String, ByVal ParamArray values() As Object)
        ' 12 is the length of "Data Source=". Everything after it is taken as the file path, so
        ' Data Source must be the last key.
        Dim file As String = connectionString.Substring(connectionString.IndexOf("Data Source=") + 12)
        Using connection As New SqliteConnection("Data Source=" & file), command As New SqliteCommand(sql, connection)
            For Each value As Object In values
                ' Unnamed parameters bind to the ? placeholders in the order they are added.
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Setting(ByVal name As String, ByVal value As String)
        ' INSERT OR REPLACE lets a test overwrite a setting the constructor already wrote, instead
        ' of failing on the existing row.
        Exec(SysPara, "INSERT OR REPLACE INTO [ProgPara] VALUES (?, ?)", name, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(folder, True)
    End Sub

End Class
