' Fills a ListView with one row per attached device: the read button clears the list, asks the
' ChipID library for a device count, then reads each index's serial number, description, location
' and chip ID. The clear button only empties the list.
Imports FTChipID

Public Class Form1

    Private Sub btnReadFTDIChip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadFTDIChip.Click
        Call GetFTDIChipData()
    End Sub

    Private Sub GetFTDIChipData()
        ' Both strings start as 50 spaces and go out as 50-character buffers; they are reused for
        ' every device, not re-padded.
        Dim SerialNumber As String = Space(50)
        Dim Description As String = Space(50)
        Dim LocationID As Integer
        Dim DeviceChipID As Integer
        Dim NumDevs As Integer
        Dim I As Integer
        Dim Item As ListViewItem

        lstDevices.Items.Clear()

        Try
            ChipID.GetNumDevices(NumDevs)

            If NumDevs > 0 Then
                ' Indices run from 0 to NumDevs-1, so zero devices leaves the list empty.
                For I = 0 To NumDevs - 1
                    Item = New ListViewItem
                    Item.Text = I.ToString
                    ChipID.GetDeviceSerialNumber(I, SerialNumber, 50)
                    Item.SubItems.Add(SerialNumber)
                    ChipID.GetDeviceDescription(I, Description, 50)
                    Item.SubItems.Add(Description)
                    ChipID.GetDeviceLocationID(I, LocationID)
                    ' Hex has no padding: 4660 shows as "0x1234", and -1 as "0xFFFFFFFF".
                    Item.SubItems.Add("0x" & LocationID.ToString("X"))
                    ChipID.GetDeviceChipID(I, DeviceChipID)
                    Item.SubItems.Add("0x" & DeviceChipID.ToString("X"))
                    lstDevices.Items.Add(Item)
                Next
            End If
        Catch ex As ChipIDException
            ' Only ChipIDException is caught. Rows added before the failure stay, so the list can
            ' be partial.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        lstDevices.Items.Clear()
    End Sub
End Class
