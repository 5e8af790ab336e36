''' <summary>
''' A host program's part and no more: a Form with a ctiConfigControl and a ctiCallControl on the
''' stand-in line control, writing each event the controls raise to standard output. Lines typed on
''' standard input play the far end: "offer NUMBER LINE", "answer HANDLE", "end HANDLE".
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim form As New Form With {.Text = "renveVel", .Width = 320, .Height = 200}
        Dim config As New ctiConfigControl With {.Dock = DockStyle.Top}
        Dim phone As New ctiCallControl(If(args.Length > 0, CInt(args(0)), 0), 5000) With {.Dock = DockStyle.Fill}
        AddHandler config.CTI_Config_Successfully, Sub(id) Console.WriteLine("CTI_Config_Successfully " & id)
        AddHandler config.CTI_Config_Error, Sub(text) Console.WriteLine("CTI_Config_Error " & text)
        AddHandler phone.OnIncomingCall, Sub(number) Console.WriteLine("OnIncomingCall " & number)
        AddHandler phone.OnCallConnected, Sub(number) Console.WriteLine("OnCallConnected " & number)
        AddHandler phone.MinTimeExceeded, Sub(number) Console.WriteLine("MinTimeExceeded " & number)
        AddHandler phone.OnCallEnd, Sub(number) Console.WriteLine("OnCallEnd " & number)
        AddHandler phone.OnSearchByTelNumber, Sub(number) Console.WriteLine("OnSearchByTelNumber " & number)
        form.Controls.Add(phone)
        form.Controls.Add(config)
        AddHandler form.Shown, Sub() Console.WriteLine("Line " & phone.DeviceName)

        Dim reader As New Threading.Thread(
            Sub()
                Dim input As String = Console.ReadLine()
                While input IsNot Nothing
                    Dim words() As String = input.Split(New Char() {" "c}, 3)
                    form.Invoke(Sub() FarEnd(words))
                    input = Console.ReadLine()
                End While
            End Sub) With {.IsBackground = True}
        reader.Start()
        Application.Run(form)
    End Sub

    Private Sub FarEnd(ByVal words() As String)
        Try
            Select Case words(0)
                Case "offer" : Console.WriteLine("call " & etTT37.etLine.OfferCall(words(2), words(1)))
                Case "answer" : etTT37.etLine.AnswerCall(CInt(words(1)))
                Case "end" : etTT37.etLine.EndCall(CInt(words(1)))
            End Select
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

End Module
