''' <summary>
''' A Form with a UConnDiag that writes each connection string the control raises to standard
''' output.
''' </summary>
Module Program

    Sub Main()
        Dim form As New Form With {.Text = "USCSQLConnection", .Width = 480, .Height = 240}
        Dim diag As New UConnDiag With {.Dock = DockStyle.Fill}
        AddHandler diag.SQLConnectionStringCreated, Sub(text) Console.WriteLine("SQLConnectionStringCreated " & text)
        AddHandler diag.AccConnectionStringCreated, Sub(text) Console.WriteLine("AccConnectionStringCreated " & text)
        form.Controls.Add(diag)
        Application.Run(form)
    End Sub

End Module
