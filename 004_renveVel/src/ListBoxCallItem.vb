' List box entry that keeps a phone number but displays only Text.
Imports System.Windows.Forms
Imports AxetTT37

Public Class ListBoxCallItem
    Public Property Text As String
    Public Property PhoneNumber As String
    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
