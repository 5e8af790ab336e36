/*
 * xUnit tests for AxetLine. One test checks that members used before the ActiveX control exists
 * throw an InvalidActiveXStateException that names the member and the kind of access. Two tests
 * host the control in a shown form, drive it through its properties and the static etTT37.etLine
 * calls, and check the results and the order of events.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxetTT37;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class AxetLineTests
{
    public AxetLineTests()
    {
        // xUnit creates a new instance for each test, so this runs before every test. The
        // assertions expect these two semicolon-separated names as the device list.
        Environment.SetEnvironmentVariable("ETLINE_LINES", "Amt 1;Amt 2");
    }

    static void InShownForm(Action<AxetLine> test)
    {
        using (Form form = new Form())
        {
            AxetLine line = new AxetLine { Visible = false };
            form.Controls.Add(line);
            form.Show();
            // The control is created during the form's message processing, so pumping messages
            // here lets the test reach a live control.
            Application.DoEvents();
            test(line);
        }
    }

    [Fact]
    public void MembersWithoutControlThrowNamingMemberAndKind()
    {
        AxetLine line = new AxetLine();
        var get = Assert.Throws<AxHost.InvalidActiveXStateException>(() => line.DeviceName);
        var set = Assert.Throws<AxHost.InvalidActiveXStateException>(() => line.CallPhoneNumber = "1");
        var invoke = Assert.Throws<AxHost.InvalidActiveXStateException>(() => line.CallHangup());
        Assert.Contains("DeviceName", get.ToString());
        Assert.Contains("Get", get.ToString());
        Assert.Contains("CallPhoneNumber", set.ToString());
        Assert.Contains("Set", set.ToString());
        Assert.Contains("CallHangup", invoke.ToString());
        Assert.Contains("Invoke", invoke.ToString());
    }

    [Fact]
    public void HostedInShownFormReachesTheLineControl()
    {
        InShownForm(line =>
        {
            Assert.Equal(2, line.DeviceCount);
            Assert.Equal("Amt 2", line.DeviceList[1]);
            line.DeviceID = 1;
            line.DeviceActive = true;
            Assert.True(line.DeviceActive);
            Assert.Equal("Amt 2", line.DeviceName);
            line.CallPhoneNumber = "0301234";
            Assert.True(line.CallDial());
            Assert.Equal(1, line.CallOrigin);
            Assert.NotEqual(0, line.CallHandle);
            Assert.True(line.CallHangup());
            Assert.False(line.CallHangup());
            Assert.NotEqual(0, line.ErrorNumber);
        });
    }

    [Fact]
    public void ControlEventsReachTheHandlersWithTheirValues()
    {
        InShownForm(line =>
        {
            var seen = new List<string>();
            // The handler stores the offered handle in line.CallHandle so that CallCallerIDNumber
            // reads the caller number of this call.
            line.OnOffering += (s, e) => { line.CallHandle = e.callHandle; seen.Add("Offering " + e.callHandle + " " + line.CallCallerIDNumber); };
            line.OnConnected += (s, e) => seen.Add("Connected " + e.callHandle);
            line.OnConnectedID += (s, e) => seen.Add("ConnectedID " + e.callHandle + " " + line.CallConnectedIDNumber);
            line.OnCallEnd += (s, e) => seen.Add("CallEnd " + e.callHandle + " " + line.CallActive);
            line.DeviceID = 0;
            line.DeviceActive = true;
            int call = etTT37.etLine.OfferCall("Amt 1", "030555");
            etTT37.etLine.AnswerCall(call);
            Assert.True(line.CallActive);
            etTT37.etLine.EndCall(call);
            Assert.Equal(new[] { $"Offering {call} 030555", $"Connected {call}", $"ConnectedID {call} 030555", $"CallEnd {call} False" }, seen);
        });
    }
}
