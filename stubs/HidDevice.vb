' Stand-in for the meter, a USB HID device that can't be had here. Its state comes from a
' small text file named by the environment variable PRIM_METER_STATE, read at each call, with
' lines key=value: attached (yes/no), firmware, serial, reading (e.g. 1.544) and button (+ or -).
' No file means no meter. Each command's reply is laid out as the program's tmrUSB_Tick reads it.
Imports System.IO

Namespace Classes

    Public Class HidDevice
        Const DEVICE_PRIM As Byte = 98
        Const CMD_CHECK_DEVICE As Integer = 33
        Const CMD_RDWRSERIAL_DEVICE As Integer = 35
        Const CMD_RECEIVE_RI As Integer = 49

        Private Reply() As Byte

        Public Shared Function ReadState() As Dictionary(Of String, String)
            Dim file As String = Environment.GetEnvironmentVariable("PRIM_METER_STATE")
            If String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Return Nothing
            Dim state As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In IO.File.ReadAllLines(file)
                Dim pair() As String = line.Split(New Char() {"="c}, 2)
                If pair.Length = 2 Then state(pair(0).Trim()) = pair(1).Trim()
            Next
            If Not state.ContainsKey("attached") OrElse state("attached") <> "yes" Then Return Nothing
            Return state
        End Function

        Public Function FindTheHID(ByVal name As String, ByVal handle As IntPtr) As Boolean
            Return ReadState() IsNot Nothing
        End Function

        Public Function OnDeviceChange(ByVal name As String, ByVal handle As IntPtr, ByVal m As Message) As Boolean
            Return ReadState() IsNot Nothing
        End Function

        Public Function ReadAndWriteToDevice(ByVal name As String, ByVal handle As IntPtr, ByVal command As Integer, ByVal argument As Integer) As Boolean
            Dim state = ReadState()
            If state Is Nothing Then Return False
            Reply = New Byte(63) {}
            Select Case command
                Case CMD_CHECK_DEVICE
                    Reply(2) = DEVICE_PRIM
                    PutText(state, "firmware")
                Case CMD_RDWRSERIAL_DEVICE
                    PutText(state, "serial")
                Case CMD_RECEIVE_RI
                    Dim reading As Integer = CInt(Math.Round(Double.Parse(state("reading"), Globalization.CultureInfo.InvariantCulture) * 1000))
                    Reply(1) = CByte(reading And 255)
                    Reply(2) = CByte(reading >> 8)
                    Reply(3) = AscW(":"c)
                    Reply(4) = If(state.ContainsKey("button") AndAlso state("button") = "+", AscW("+"c), AscW("-"c))
                Case Else
                    Reply = Nothing
            End Select
            Return True
        End Function

        Public Function ReadAndWriteToDeviceGetData(ByVal buffer() As Byte, ByVal count As Integer) As Boolean
            If Reply Is Nothing OrElse ReadState() Is Nothing Then Return False
            Array.Copy(Reply, buffer, Math.Min(count + 1, buffer.Length))
            Reply = Nothing
            Return True
        End Function

        Private Sub PutText(ByVal state As Dictionary(Of String, String), ByVal key As String)
            Dim text As String = If(state.ContainsKey(key), state(key), "")
            For i As Integer = 0 To text.Length - 1
                Reply(3 + i) = AscW(text(i))
            Next
        End Sub
    End Class

End Namespace
