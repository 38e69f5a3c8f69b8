' Stand-in for the chip maker's chip ID library (FTChipID) and its devices: there is no driver
' or chip here, so the attached chips are the lines of the text file that FTCHIPID_DEVICES names,
' each "serial number,description,location ID,chip ID"; lines starting with # are comments.
' Namespace FTChipID is the project's root namespace.

Public Class ChipID
    Private Shared Devices As New List(Of String())

    Public Shared Sub GetNumDevices(ByRef NumDevices As Integer)
        Dim Path As String = Environment.GetEnvironmentVariable("FTCHIPID_DEVICES")
        Devices.Clear()
        If Path <> "" Then
            For Each Line As String In IO.File.ReadAllLines(Path)
                If Line <> "" AndAlso Not Line.StartsWith("#") Then Devices.Add(Line.Split(","c))
            Next
        End If
        NumDevices = Devices.Count
    End Sub

    Public Shared Sub GetDeviceSerialNumber(ByVal DeviceIndex As Integer, ByRef SerialNumber As String, ByVal BufferLength As Integer)
        SerialNumber = Left(Field(DeviceIndex, 0, "serial number"), BufferLength)
    End Sub

    Public Shared Sub GetDeviceDescription(ByVal DeviceIndex As Integer, ByRef Description As String, ByVal BufferLength As Integer)
        Description = Left(Field(DeviceIndex, 1, "description"), BufferLength)
    End Sub

    Public Shared Sub GetDeviceLocationID(ByVal DeviceIndex As Integer, ByRef LocationID As Integer)
        LocationID = Integer.Parse(Field(DeviceIndex, 2, "location ID"))
    End Sub

    Public Shared Sub GetDeviceChipID(ByVal DeviceIndex As Integer, ByRef DeviceChipID As Integer)
        DeviceChipID = Integer.Parse(Field(DeviceIndex, 3, "chip ID"))
    End Sub

    Private Shared Function Field(ByVal DeviceIndex As Integer, ByVal Position As Integer, ByVal Name As String) As String
        If DeviceIndex < 0 OrElse DeviceIndex >= Devices.Count Then
            Throw New ChipIDException("Device " & DeviceIndex & ": no such device")
        End If
        If Position >= Devices(DeviceIndex).Length Then
            Throw New ChipIDException("Device " & DeviceIndex & ": no " & Name & " could be read")
        End If
        Return Devices(DeviceIndex)(Position)
    End Function
End Class

Public Class ChipIDException
    Inherits Exception

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
