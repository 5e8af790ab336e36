Imports System.Reflection

''' <summary>
''' Test helpers for user controls under Mono/Xvfb, shared by the VB test projects: a shown host
''' form, message pumping, user input through the controls' own protected On... methods, and
''' message boxes closed as soon as they open, so that no test waits on a modal window.
''' </summary>
Public Module UI

    Public Function ShowInForm(ByVal ctl As Control) As Form
        Dim form As New Form
        form.Controls.Add(ctl)
        form.Show()
        Pump(50)
        Return form
    End Function

    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Calls target's protected method (OnClick, OnKeyDown, ...) as Windows Forms does for input.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                   Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>Runs action; every message box it opens is closed at once and its text returned.</summary>
    Public Function MessageBoxesDuring(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                        box.Close()
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

End Module
