Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>ctiCallControl on DeviceID 1 ("Amt 2") of the stand-in line, as a host shows it.</summary>
Public Class CallControlTests
    Implements IDisposable

    Private ReadOnly phone As ctiCallControl
    Private ReadOnly form As Form
    Private ReadOnly line As AxetLine
    Private ReadOnly raised As New List(Of String)

    Public Sub New()
        ' The variable names the lines the line library offers, in order; DeviceID 1 is the second
        ' entry, "Amt 2". It must be set before the control is built.
        Environment.SetEnvironmentVariable("ETLINE_LINES", "Amt 1;Amt 2")
        ' The tests expect MinTimeExceeded after 400 ms of pumping with the second argument at
        ' 100, and no event when the call ends sooner.
        phone = New ctiCallControl(1, 100)
        AddHandler phone.OnIncomingCall, Sub(n) raised.Add("OnIncomingCall " & n)
        AddHandler phone.OnCallConnected, Sub(n) raised.Add("OnCallConnected " & n)
        AddHandler phone.MinTimeExceeded, Sub(n) raised.Add("MinTimeExceeded " & n)
        AddHandler phone.OnCallEnd, Sub(n) raised.Add("OnCallEnd " & n)
        AddHandler phone.OnSearchByTelNumber, Sub(n) raised.Add("OnSearchByTelNumber " & n)
        ' Showing the control runs its Load, which opens the line; LoadOpensTheLine checks the
        ' result.
        form = ShowInForm(phone)
        line = CType(phone.Controls("AxetLine1"), AxetLine)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private ReadOnly Property Button As PictureBox
        Get
            ' The picture box's Tag holds the button's state: CALL, HANGUP or ERROR.
            Return CType(phone.Controls("pbDialHangUp"), PictureBox)
        End Get
    End Property

    Private ReadOnly Property List As ListBox
        Get
            Return CType(phone.Controls("lbStatus"), ListBox)
        End Get
    End Property

    Private Sub Click()
        Raise(Button, "OnClick", EventArgs.Empty)
    End Sub

    Private Function Ended(ByVal number As String) As Integer
        ' Offers a call on Amt 2 and ends it without answering. Each such call leaves one entry in
        ' the call list.
        Dim handle As Integer = etTT37.etLine.OfferCall("Amt 2", number)
        etTT37.etLine.EndCall(handle)
        Return handle
    End Function

    <Fact>
    Public Sub LoadOpensTheLine()
        Assert.Equal("CALL", Button.Tag)
        Assert.NotNull(Button.Image)
        Assert.Equal("Amt 2", phone.DeviceName)
        Assert.True(line.DeviceActive)
    End Sub

    <Fact>
    Public Sub LineThatCannotOpenShowsErrorAndSaysSoOnClick()
        ' Device 7 is not among the two configured lines, so the line cannot open. The button
        ' shows ERROR, and a click shows only the inactive-line message.
        Using other As New ctiCallControl(7, 100), otherForm As Form = ShowInForm(other)
            Dim otherButton As PictureBox = CType(other.Controls("pbDialHangUp"), PictureBox)
            Assert.Equal("ERROR", otherButton.Tag)
            Assert.Equal({"Leitung ist inaktiv"}, MessageBoxesDuring(Sub() Raise(otherButton, "OnClick", EventArgs.Empty)))
        End Using
    End Sub

    <Fact>
    Public Sub EnterInTheNumberBoxDialsTheCleanedNumber()
        Dim box As TextBox = CType(phone.Controls("TextPhoneNumber"), TextBox)
        ' With an empty box, Enter dials nothing and the button stays at CALL.
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("CALL", Button.Tag)
        box.Text = "(030) 123-4"
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' Cleaning "(030) 123-4" keeps the digits, 0301234, and the default prefix 0 goes in
        ' front, giving 00301234.
        Assert.Equal("00301234", line.CallPhoneNumber)
        Assert.Equal("HANGUP", Button.Tag)
        Assert.Equal(1, line.CallOrigin)
    End Sub

    <Fact>
    Public Sub ClickOnRedButtonHangsUpUnlessHangupFails()
        ' A normal hang-up returns the button to CALL and leaves no active call.
        phone.CallNumber("0301234")
        Click()
        Assert.Equal("CALL", Button.Tag)
        Assert.False(line.CallActive)

        phone.CallNumber("0301234")
        ' With handle 0 the hang-up fails, so the button stays at HANGUP, and neither a list entry
        ' nor an event appears.
        line.CallHandle = 0
        Click()
        Assert.Equal("HANGUP", Button.Tag)
        Assert.Empty(List.Items)
        Assert.Empty(raised)
    End Sub

    <Fact>
    Public Sub EndOfOwnOutgoingCallResetsButtonWithoutListEntry()
        phone.CallNumber("0301234")
        ' An outgoing call of its own that the far end ends resets the button but is neither
        ' listed nor reported.
        etTT37.etLine.EndCall(line.CallHandle)
        Assert.Equal("CALL", Button.Tag)
        Assert.Empty(List.Items)
        Assert.Empty(raised)
    End Sub

    <Fact>
    Public Sub IncomingCallIsReportedTimedAndListed()
        Dim handle As Integer = etTT37.etLine.OfferCall("Amt 2", "0301234")
        etTT37.etLine.AnswerCall(handle)
        ' Pumping 400 ms while connected lets the minimum-time timer fire before the call ends.
        Pump(400)
        etTT37.etLine.EndCall(handle)
        Assert.Equal({"OnIncomingCall 0301234", "OnCallConnected 0301234", "MinTimeExceeded 0301234", "OnCallEnd 0301234"}, raised)
        ' The entry ends with the number and "Anruf beendet", and the newest entry is selected.
        Assert.EndsWith(" | 0301234 Anruf beendet", List.GetItemText(List.Items(0)))
        Assert.Equal(0, List.SelectedIndex)

        ' The end of the tracked call stops its timer before it fires.
        handle = etTT37.etLine.OfferCall("Amt 2", "0405")
        etTT37.etLine.AnswerCall(handle)
        etTT37.etLine.EndCall(handle)
        Pump(400)
        Assert.Single(raised, Function(r) r.StartsWith("MinTimeExceeded"))
        Assert.Equal(1, List.SelectedIndex)
    End Sub

    <Fact>
    Public Sub CallListMenuKeysAndPainting()
        ' A height of 120 plus pumping gives the list its layout. The right-click then lands 2
        ' pixels inside row 1 and selects it.
        phone.Height = 120
        Pump(50)
        Ended("0301")
        Ended("0402")
        Ended("0503")
        Raise(List, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, List.GetItemRectangle(1).Y + 2, 0))
        Assert.Equal(1, List.SelectedIndex)

        Dim menu As ContextMenuStrip = List.ContextMenuStrip
        menu.Items("tsmSearch").PerformClick()
        Assert.Contains("OnSearchByTelNumber 0402", raised)
        ' Calling from the menu dials the selected number with the default prefix, giving 00402.
        menu.Items("tsmCall").PerformClick()
        Assert.Equal("00402", line.CallPhoneNumber)
        Assert.Equal("HANGUP", Button.Tag)
        ' Delete removes the selected row 1, 0402, leaving two entries.
        menu.Items("tsmDelete").PerformClick()
        Assert.Equal(2, List.Items.Count)

        List.SelectedIndex = 0
        Raise(List, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        ' The Delete key removes the selected row 0, 0301, so 0503 moves to the top.
        Assert.Equal("0503", CType(List.Items(0), ListBoxCallItem).PhoneNumber)

        Using canvas As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(canvas)
            ' An item drawn as selected fills its bounds with the highlight color; the
            ' bottom-right pixel is compared with it.
            Raise(List, "OnDrawItem", New DrawItemEventArgs(g, List.Font, New Rectangle(0, 0, 40, 20), 0, DrawItemState.Selected))
            Assert.Equal(Color.FromArgb(&H9D, &HEB, &H7C).ToArgb(), canvas.GetPixel(39, 19).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub CleanNumberPrefixAndThreeCharacterRule()
        phone.Amtskennziffer = "9"
        ' Cleaning keeps the plus sign and the digits, so "+49 (30) 1" becomes +49301, with prefix
        ' 9 in front.
        phone.CallNumber("+49 (30) 1")
        Assert.Equal("9+49301", line.CallPhoneNumber)
        Click()
        ' "1-2" cleans to the two digits 12 and is dialed without the prefix.
        phone.CallNumber("1-2")
        Assert.Equal("12", line.CallPhoneNumber)
        Click()
        Dim before As Integer = line.CallHandle
        ' "abc" cleans to nothing, so no call is made: the handle is unchanged and the button
        ' stays at CALL.
        phone.CallNumber("abc")
        Assert.Equal(before, line.CallHandle)
        Assert.Equal("CALL", Button.Tag)

        ' A dial that fails on a closed line returns to CALL.
        line.DeviceActive = False
        phone.CallNumber("0301")
        Assert.Equal("CALL", Button.Tag)
    End Sub

    <Fact>
    Public Sub OnConnectedSwitchesMonitoringByLevelOriginFeaturesAndProvider()
        ' The private field ocx holds the underlying line object, whose capability and provider
        ' properties the test sets directly.
        Dim control As etTT37.etLine = CType(GetType(AxetLine).GetField("ocx", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(line), etTT37.etLine)
        ' At level Standard, with features 16384 and a Unimodem provider, answering turns on
        ' silence monitoring for 1500 ms and digit monitoring.
        line.AboutLevel = "Standard"
        control.AddressCapabilitiesCallFeatures = 16384
        control.TAPITSP = "Unimodem 5"
        phone.CallNumber("0301")
        etTT37.etLine.AnswerCall(line.CallHandle)
        Assert.True(line.CallMonitorSilenceActive)
        Assert.Equal(1500, line.CallMonitorSilenceDuration)
        Assert.True(line.CallMonitorDigitsActive)

        ' Incoming at another level: no silence monitoring; without a modem the feature bit 4096 decides.
        line.AboutLevel = "Lite"
        line.CallMonitorDigitsActive = False
        line.CallMonitorSilenceActive = False
        control.AddressCapabilitiesCallFeatures = 4096
        control.TAPITSP = "ISDN"
        etTT37.etLine.AnswerCall(etTT37.etLine.OfferCall("Amt 2", "0402"))
        Assert.False(line.CallMonitorSilenceActive)
        Assert.True(line.CallMonitorDigitsActive)

        ' A modem line without privileges monitors no digits.
        line.CallMonitorDigitsActive = False
        ' PrivilegeNone with a modem provider leaves digit monitoring off after the answer.
        line.PrivilegeNone = True
        control.TAPITSP = "modem"
        etTT37.etLine.AnswerCall(etTT37.etLine.OfferCall("Amt 2", "0503"))
        Assert.False(line.CallMonitorDigitsActive)
    End Sub

    <Fact>
    Public Sub HandleChecksOfConnectedIDAndCallEnd()
        Dim first As Integer = etTT37.etLine.OfferCall("Amt 2", "0301")
        Dim second As Integer = etTT37.etLine.OfferCall("Amt 2", "0402")
        ' OnConnectedID reports the number of the call it names, not of the current one.
        etTT37.etLine.AnswerCall(first)
        Assert.Contains("OnCallConnected 0301", raised)
        ' The second call is tracked now, so the end of the first leaves the timer running; it
        ' then fires with "0" because the current call has ended.
        etTT37.etLine.EndCall(first)
        Pump(400)
        Assert.Contains("MinTimeExceeded 0", raised)
        ' After the first call ends, the line's CallHandle is one below the second call's handle.
        Assert.Equal(second, line.CallHandle + 1)
    End Sub

End Class

Public Class ConfigControlTests

    <Fact>
    Public Sub ListsLinesAndReportsTheChosenOne()
        Environment.SetEnvironmentVariable("ETLINE_LINES", "Amt 1;Amt 2")
        Dim raised As New List(Of String)
        Using config As New ctiConfigControl, form As Form = ShowInForm(config)
            AddHandler config.CTI_Config_Successfully, Sub(id) raised.Add("ok " & id)
            AddHandler config.CTI_Config_Error, Sub(text) raised.Add("error " & text)
            Dim lines As ComboBox = CType(config.Controls("cbLines"), ComboBox)
            Assert.Equal({"Amt 1", "Amt 2"}, lines.Items.Cast(Of String)())
            ' Picking Amt 2 reports ok 1. Setting the ID to 0 reports ok 0 and reads back as 0,
            ' while -1 reports an error that begins with the line error name.
            lines.SelectedIndex = 1
            config.setCTIDeviceID = 0
            Assert.Equal(0, config.setCTIDeviceID)
            config.setCTIDeviceID = -1
            Assert.Equal(3, raised.Count)
            Assert.Equal({"ok 1", "ok 0"}, raised.Take(2))
            Assert.StartsWith("error LINEERR_BADDEVICEID", raised(2))
        End Using
    End Sub

End Class
