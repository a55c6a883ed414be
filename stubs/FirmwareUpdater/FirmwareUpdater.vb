' Stand-in for the maker's flashing tool, FirmwareUpdater.exe. Given the firmware image, it
' checks that it is an Intel HEX file and programs the meter stand-in (stubs/HidDevice.vb): the
' state file named by PRIM_METER_STATE then holds the version from fw_version.TEXT beside the
' image. Exit code 0 when the meter was programmed.
Imports System.IO

Module FirmwareUpdater
    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: FirmwareUpdater.exe <image.hex>")
            Return 2
        End If
        Dim hexFile As String = args(0).Replace("\"c, Path.DirectorySeparatorChar)
        Dim stateFile As String = Environment.GetEnvironmentVariable("PRIM_METER_STATE")
        If Not File.Exists(hexFile) OrElse String.IsNullOrEmpty(stateFile) OrElse Not File.Exists(stateFile) Then
            Console.Error.WriteLine("no image or no meter")
            Return 1
        End If
        Dim records() As String = File.ReadAllLines(hexFile)
        If records.Length = 0 OrElse Not Array.TrueForAll(records, Function(r) r.StartsWith(":")) OrElse records(records.Length - 1) <> ":00000001FF" Then
            Console.Error.WriteLine("not an Intel HEX image: " & hexFile)
            Return 1
        End If
        Dim version As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(hexFile), "fw_version.TEXT")).Trim()
        Dim state As New List(Of String)
        For Each line As String In File.ReadAllLines(stateFile)
            If Not line.StartsWith("firmware=") Then state.Add(line)
        Next
        state.Add("firmware=" & version)
        File.WriteAllLines(stateFile, state)
        Console.WriteLine("programmed firmware " & version)
        Return 0
    End Function
End Module
