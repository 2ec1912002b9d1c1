''' <summary>
''' Main reads RS232 and CAN settings from its first two arguments, converts each to a code and
''' back, and prints all three values.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim rs232 = RS232baudrate(args(0))
        Console.WriteLine("RS232 ""{0}"" -> {1} -> {2}", args(0), rs232, DPRS232baudrate(rs232))
        Dim can = CANbaudrate(args(1))
        Console.WriteLine("CAN ""{0}"" -> {1} -> {2}", args(1), can, DPCANbaudrate(can))
    End Sub
End Module
