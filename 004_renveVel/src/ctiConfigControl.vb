' Fills a combo box with the AxetLine1 device list on load, applies the chosen index as the line's
' device ID, and reports the result through a success or error event.
Imports System.Windows.Forms
Imports AxetTT37

Public Class ctiConfigControl

    Public Event CTI_Config_Successfully(ByVal DeviceID As Integer)
    Public Event CTI_Config_Error(ByVal ErrorText As String)
    Public Property setCTIDeviceID As Integer
        Get
            Return AxetLine1.DeviceID
        End Get
        Set(ByVal value As Integer)
            AxetLine1.DeviceID = value
            ' The combo index is taken as the device ID; changing SelectedIndex runs
            ' cbLines_SelectedIndexChanged, which raises one of the two events.
            cbLines.SelectedIndex = value
        End Set
    End Property
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub ctiConfigControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AxetLine1.Enabled = True
        AxetLine1.DeviceID = 0
        For iCount As Integer = 0 To AxetLine1.DeviceCount - 1
            cbLines.Items.Add(AxetLine1.DeviceList.ControlDefault(iCount))
        Next
    End Sub

    Private Sub cbLines_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLines.SelectedIndexChanged
        AxetLine1.DeviceID = cbLines.SelectedIndex
        ' A nonzero ErrorNumber after assigning DeviceID marks the selection as failed.
        If AxetLine1.ErrorNumber <> 0 Then
            RaiseEvent CTI_Config_Error(AxetLine1.ErrorText)
        Else
            RaiseEvent CTI_Config_Successfully(AxetLine1.DeviceID)
        End If
    End Sub
End Class
