' A Windows Forms user control that wraps the AxetLine1 telephony control to dial, hang up and
' watch calls on one device. A single picture box serves as the dial/hang-up button, and its Tag
' string ("CALL", "HANGUP" or "ERROR") holds the control's state, choosing both the click action
' and the hover image. Outgoing numbers reach the line from several places, and all of them go
' through the same click handler after CleanNumber. Line events drive the incoming path (offering,
' connected ID with a one-shot timer, call end), raise events to the host and log ended calls to a
' status list. Entries in that list can be redialed, searched or deleted.
Option Explicit On
Imports System.Text.RegularExpressions

Public Class ctiCallControl


    'Properties
    Dim _OutCallHandle As Integer
    ''' <summary>
    ''' Read only in the Load handler, so it must be set before the control loads to take effect on
    ''' the line.
    ''' </summary>
    Public Property DeviceID() As Integer
        Get
            Return _DeviceID
        End Get
        Set(ByVal value As Integer)
            _DeviceID = value
        End Set
    End Property
    Dim _DeviceID As Integer
    Public Property DeviceName() As String
        Get
            Return _DeviceName
        End Get
        Set(ByVal value As String)
            _DeviceName = value
        End Set
    End Property
    Dim _DeviceName As String
    ''' <summary>
    ''' Outside-line prefix that CleanNumber puts before every number that is not exactly three
    ''' characters long; it defaults to "0".
    ''' </summary>
    Public Property Amtskennziffer() As String
        Get
            Return _Amtskennziffer
        End Get
        Set(ByVal value As String)
            _Amtskennziffer = value
        End Set
    End Property
    Dim _Amtskennziffer As String = "0"
    ''' <summary>
    ''' One-shot timer: it starts when a call connects and stops itself on its first tick.
    ''' </summary>
    Private WithEvents CallTimer As New Timer
    ''' <summary>
    ''' Milliseconds from connection to MinTimeExceeded, 5000 by default. The value is copied into
    ''' the timer each time a call connects, so a change applies from the next connection.
    ''' </summary>
    Public Property TimerInterval() As Integer
        Get
            Return _TimerInterval
        End Get
        Set(ByVal value As Integer)
            _TimerInterval = value
        End Set
    End Property
    Dim _TimerInterval As Integer = 5000

    'Nummer-string auf reine Nummer bereinigen
    Const sPattern As String = "[^0-9+]"

    Private Function CleanNumber(ByVal sNumber As String) As String
        ' Input of exactly three characters is dialed without the outside-line prefix; the length
        ' is counted before cleaning. Otherwise "(030) 123" with prefix "0" becomes "0030123".
        ' Input without a digit stays empty, so the prefix alone is never dialed.
        If Regex.Replace(sNumber, sPattern, String.Empty) = String.Empty Then Return String.Empty
        If sNumber.Length = 3 Then Return Regex.Replace(sNumber, sPattern, String.Empty)
        Return Regex.Replace(_Amtskennziffer & sNumber, sPattern, String.Empty)
    End Function

#Region "CTOR"
    'Neuer Konstructor
    Public Sub New()
        _DeviceID = 0

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Public Sub New(ByVal DeviceID As Integer, ByVal TimerMS As Integer)
        _DeviceID = DeviceID
        _TimerInterval = TimerMS

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
#End Region

#Region "Events"
    'Wir binden die AxetLine
    Private Sub ctiCallControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Monitor and owner privileges are set before activation so that the opened line has them.
        AxetLine1.Enabled = True
        AxetLine1.DeviceID = _DeviceID
        AxetLine1.PrivilegeMonitor = True
        AxetLine1.PrivilegeOwner = True
        ' If the device was already active, neither the button image nor its Tag is changed here.
        If AxetLine1.DeviceActive = False Then
            AxetLine1.DeviceActive = True
            ' Reading DeviceActive back shows whether the activation worked; on failure, the ERROR
            ' state makes clicks show a message instead of dialing.
            If AxetLine1.DeviceActive Then
                pbDialHangUp.Image = My.Resources.PhoneGreen32
                pbDialHangUp.Tag = "CALL"
                _DeviceName = AxetLine1.DeviceName
            Else
                pbDialHangUp.Image = My.Resources.PhoneGrey32
                pbDialHangUp.Tag = "ERROR"
                AddStatus(AxetLine1.ErrorText, "")
            End If
        End If

    End Sub

    'Wir wollen mit Enter die Wahl anstoßen, deshalb int das innere KeyDown-Ereignis zum äußeren pbDialHangup verlegt
    Private Sub TextPhoneNumber_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextPhoneNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The click handler ignores sender and e, so passing Nothing is enough.
            pbDialHangUp_Click(Me.TextPhoneNumber, Nothing)
        End If
    End Sub

    'Darüber regeln wir Status und Bilder
    Private Sub pbDialHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDialHangUp.Click
        ' Tag is the button's state. A successful dial moves it from CALL to HANGUP; a successful
        ' hangup, or the end of the outgoing call, moves it back.
        Select Case pbDialHangUp.Tag
            Case "CALL"
                Dim sCallNumber As String = CleanNumber(TextPhoneNumber.Text)
                ' An empty result (no digits) leaves the state unchanged, so nothing is dialed.
                If sCallNumber = "" Then Exit Sub
                AxetLine1.CallPhoneNumber = sCallNumber
                If AxetLine1.CallDial Then
                    pbDialHangUp.Image = My.Resources.PhoneRed32
                    pbDialHangUp.Tag = "HANGUP"
                    _OutCallHandle = AxetLine1.CallHandle
                Else
                    ' A failed dial turns silence monitoring off and hangs up whatever the line
                    ' holds, then returns to CALL.
                    AxetLine1.CallMonitorSilenceActive = False
                    AxetLine1.CallHangup()
                    pbDialHangUp.Image = My.Resources.PhoneGreen32
                    pbDialHangUp.Tag = "CALL"
                End If
            Case "HANGUP"
                AxetLine1.CallMonitorSilenceActive = False
                ' The state stays HANGUP if the hangup fails, so the user can click again.
                If AxetLine1.CallHangup() Then
                    pbDialHangUp.Image = My.Resources.PhoneGreen32
                    pbDialHangUp.Tag = "CALL"
                End If
            Case "ERROR"
                MessageBox.Show("Leitung ist inaktiv", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    'Mouse Events on pbDialHangup
    Private Sub pbDialHangUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbDialHangUp.MouseEnter
        ' Tags other than CALL or HANGUP keep the current image.
        Select Case pbDialHangUp.Tag
            Case "CALL"
                pbDialHangUp.Image = My.Resources.PhoneGreen32Over
            Case "HANGUP"
                pbDialHangUp.Image = My.Resources.PhoneRed32Over
        End Select
    End Sub
    Private Sub pbDialHangUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbDialHangUp.MouseLeave
        Select Case pbDialHangUp.Tag
            Case "CALL"
                pbDialHangUp.Image = My.Resources.PhoneGreen32
            Case "HANGUP"
                pbDialHangUp.Image = My.Resources.PhoneRed32
        End Select
    End Sub
#End Region

#Region "Kontextmenü/Liste"

    'auswählen per rechtsklick
    Private Sub lbStatus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbStatus.MouseDown
        ' IndexFromPoint gives -1 away from any item, which clears the selection, so the context
        ' menu actions then find no selected item and exit.
        lbStatus.SelectedIndex = lbStatus.IndexFromPoint(New Point(e.X, e.Y))
    End Sub

    Private Sub lbStatus_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbStatus.DrawItem

        ' The index is -1 when there is nothing to draw, such as for an empty list.
        If e.Index = -1 Then Exit Sub
        e.DrawBackground()
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            ' Selected rows get a fixed RGB fill under the text, which is always drawn in black.
            Using selected As Brush = New SolidBrush(Color.FromArgb(&H9D, &HEB, &H7C))
                e.Graphics.FillRectangle(selected, e.Bounds)
            End Using
        End If
        Using brush As Brush = New SolidBrush(Color.Black)
            e.Graphics.DrawString(lbStatus.GetItemText(lbStatus.Items(e.Index)), e.Font, brush, e.Bounds)
        End Using
        e.DrawFocusRectangle()

    End Sub
    'Delete pressed while Statuslog has focus
    Private Sub lbStatus_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lbStatus.KeyDown
        If lbStatus.SelectedIndex <> -1 And e.KeyCode = Keys.Delete Then
            lbStatus.Items.RemoveAt(lbStatus.SelectedIndex)
        End If
    End Sub

    'Kontextmenü: Anruf
    Private Sub tsmCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmCall.Click
        If IsNothing(lbStatus.SelectedItem) Then Exit Sub
        ' Items added by AddStatus are ListBoxCallItem objects, and the cast relies on that.
        Dim item As ListBoxCallItem = DirectCast(lbStatus.SelectedItem, ListBoxCallItem)

        If item.PhoneNumber <> "" Then
            TextPhoneNumber.Text = item.PhoneNumber
            ' This click dials only in the CALL state. In the HANGUP state the number just goes
            ' into the text box and the click hangs up the current call.
            pbDialHangUp_Click(Me.tsmCall, Nothing)
        End If

    End Sub

    'Kontextmenü: Suchen
    Public Event OnSearchByTelNumber(ByVal PhoneNumber As String)
    Private Sub tsmSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmSearch.Click
        If IsNothing(lbStatus.SelectedItem) Then Exit Sub
        Dim item As ListBoxCallItem = DirectCast(lbStatus.SelectedItem, ListBoxCallItem)

        If item.PhoneNumber <> "" Then
            ' The host handles the search; this control only passes on the stored number.
            RaiseEvent OnSearchByTelNumber(item.PhoneNumber)
        End If
    End Sub

    'Kontextmenü: Löschen
    Private Sub tsmDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmDelete.Click
        If IsNothing(lbStatus.SelectedItem) Then Exit Sub
        lbStatus.Items.RemoveAt(lbStatus.SelectedIndex)
    End Sub

    'Neue Gesprächsdarstellung in der Liste
    Private Sub AddStatus(ByVal StatusText As String, ByVal PhoneNumber As String)
        ' Entries without a text are never listed; an entry without a number (an error text) is
        ' listed, and redial and search skip it.
        If StatusText.Trim = String.Empty Then Exit Sub
        Dim item As New ListBoxCallItem

        With item
            ' A line reads, for example, "<current date/time> | 0301234 Anruf beendet", using the
            ' current culture's date format.
            .Text = String.Format("{0} | {1}", Now.ToString, StatusText)
            .PhoneNumber = PhoneNumber
        End With

        lbStatus.Items.Add(item)
        ' Selecting the new last entry keeps the latest call highlighted.
        lbStatus.SelectedIndex = lbStatus.Items.Count - 1
    End Sub
#End Region

    'Public Functions
    Public Sub FocusTextPhoneNumber()
        TextPhoneNumber.Focus()
    End Sub
    ''' <summary>
    ''' Like tsmCall, this dials only in the CALL state; during a call it hangs up instead, and in
    ''' the ERROR state it shows the error message.
    ''' </summary>
    Public Sub CallNumber(ByVal sNumber As String)
        TextPhoneNumber.Text = sNumber
        pbDialHangUp_Click(TextPhoneNumber, Nothing)
    End Sub

    'Minimum Call Length reached
    Public Event MinTimeExceeded(ByVal PhoneNumber As String)
    Private Sub CallTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallTimer.Tick
        ' Stopping first makes the timer fire once per connection.
        CallTimer.Stop()
        If Not IsNothing(AxetLine1.CallConnectedIDNumber) AndAlso AxetLine1.CallActive Then
            RaiseEvent MinTimeExceeded(AxetLine1.CallConnectedIDNumber)
        Else
            ' "0" is passed when no connected number is known or the call is no longer active.
            RaiseEvent MinTimeExceeded("0")
        End If
    End Sub

    'TAPI Events
    Public Event OnIncomingCall(ByVal PhoneNumber As String)
    Public Event OnCallConnected(ByVal PhoneNumber As String)
    Public Event OnCallEnd(ByVal PhoneNumber As String)

    Dim _connectedHandle As Integer
    Dim _offeringHandle As Integer
    'Incoming Call Detected ===========================
    Private Sub AxetLine1_OnOffering(ByVal sender As Object, ByVal e As AxetTT37.IetLineEvents_OnOfferingEvent) Handles AxetLine1.OnOffering

        ' Keeps the offered call's handle, for the comparison in AxetLine1_OnConnectedID.
        _connectedHandle = e.callHandle
        _offeringHandle = e.callHandle

        ' Setting CallHandle makes the following caller-ID read refer to the offered call.
        AxetLine1.CallHandle = e.callHandle
        RaiseEvent OnIncomingCall(AxetLine1.CallCallerIDNumber.Trim)

    End Sub

    'Incoming Call Connected ===========================
    Private Sub AxetLine1_OnConnected(ByVal Sender As System.Object, ByVal e As AxetTT37.IetLineEvents_OnConnectedEvent) Handles AxetLine1.OnConnected

        ' Silence monitoring is set up only for these AboutLevel values and only when CallOrigin
        ' and the feature bits both match. Reading the flag back afterwards shows whether
        ' activation worked, and a failure is logged without a number.
        If AxetLine1.AboutLevel = "Standard" Or AxetLine1.AboutLevel = "Professional" Or AxetLine1.AboutLevel = "Enterprise" Then
            If AxetLine1.CallOrigin = 1 And ((AxetLine1.AddressCapabilitiesCallFeatures And 16384) <> 0) Then
                AxetLine1.CallMonitorSilenceDuration = 1500
                AxetLine1.CallMonitorSilenceActive = True
                If AxetLine1.CallMonitorSilenceActive = False Then
                    AddStatus("Error = " & AxetLine1.ErrorText, "")
                End If
            End If
        End If
        ' Modem providers get digit monitoring whenever some privilege is held; other providers
        ' get it only when the feature bit is set.
        If InStr(1, AxetLine1.TAPITSP, "Modem", CompareMethod.Text) > 0 Then
            If Not AxetLine1.PrivilegeNone Then
                AxetLine1.CallMonitorDigitsActive = True
            End If
        ElseIf (AxetLine1.AddressCapabilitiesCallFeatures And 4096) <> 0 Then
            AxetLine1.CallMonitorDigitsActive = True
        End If

    End Sub

    'Incoming Call Connected ID ===========================

    Private Sub AxetLine1_OnConnectedID(ByVal Sender As System.Object, ByVal e As AxetTT37.IetLineEvents_OnConnectedIDEvent) Handles AxetLine1.OnConnectedID
        If _connectedHandle = _offeringHandle Then
            ' The event's handle is selected before CallConnectedIDNumber is read, so the number
            ' belongs to this call.
            AxetLine1.CallHandle = e.callHandle
            RaiseEvent OnCallConnected(AxetLine1.CallConnectedIDNumber)
            ' Interval is copied from the TimerInterval field at each connection, and the timer's
            ' tick then raises MinTimeExceeded.
            CallTimer.Interval = _TimerInterval
            CallTimer.Start()
        End If
    End Sub

    'Incoming Call End ===========================
    Private Sub AxetLine1_OnCallEnd(ByVal Sender As System.Object, ByVal e As AxetTT37.IetLineEvents_OnCallEndEvent) Handles AxetLine1.OnCallEnd
        ' The timer is stopped only for the call it was started for, so ending some other call
        ' leaves it running.
        If _connectedHandle = e.callHandle Then CallTimer.Stop()

        ' An ending call that is not the stored outgoing call is reported to the host and logged
        ' with its caller number for redial. The end of the outgoing call only resets the button
        ' to CALL.
        If e.callHandle <> _OutCallHandle Then
            AxetLine1.CallHandle = e.callHandle
            RaiseEvent OnCallEnd(AxetLine1.CallCallerIDNumber)
            ' The status text uses the trimmed number and the stored number is untrimmed;
            ' CleanNumber strips the spaces on redial anyway.
            AddStatus(AxetLine1.CallCallerIDNumber.Trim & " Anruf beendet", AxetLine1.CallCallerIDNumber)
        Else
            pbDialHangUp.Image = My.Resources.PhoneGreen32
            pbDialHangUp.Tag = "CALL"
        End If
    End Sub

End Class
