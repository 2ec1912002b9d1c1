''' <summary>
''' Checks that the baud rate text and code lookups map both ways, that the shared graph buffers and
''' constants have the expected sizes and values, and how the lookups handle unmatched input.
''' </summary>
Public Class VariableTests
    <Fact>
    Public Sub RS232TextToCodeAndBack()
        Assert.Equal(0, RS232baudrate("115200 bps"))
        Assert.Equal(1, RS232baudrate("230400 bps"))
        Assert.Equal("115200 bps", DPRS232baudrate(0))
        Assert.Equal("230400 bps", DPRS232baudrate(1))
    End Sub

    <Fact>
    Public Sub CANTextToCodeAndBack()
        Assert.Equal(0, CANbaudrate("250 Khz"))
        Assert.Equal(1, CANbaudrate("500 Khz"))
        Assert.Equal(2, CANbaudrate("1 Mhz"))
        Assert.Equal("250 Khz", DPCANbaudrate(0))
        Assert.Equal("500 Khz", DPCANbaudrate(1))
        Assert.Equal("1 Mhz", DPCANbaudrate(2))
    End Sub

    <Fact>
    Public Sub SharedStateHoldsGraphBuffers()
        ' A VB array declared with upper bound 10000 holds 10001 elements, indexed 0 to 10000.
        Assert.Equal(10000, UBound(GraphRollData))
        Assert.Equal(10001, GraphPitchData.Length)
        Assert.Equal(3.14159265358979, pi)
        Assert.Equal(30, top_blank)
    End Sub

    <Fact>
    Public Sub UnmatchedInputFallsBack()
        ' Text that matches no entry, including the lowercase "500 khz", gives code 0, the same
        ' code that "115200 bps" and "250 Khz" give.
        For Each setting In {"9600 bps", "500 khz", ""}
            Assert.Equal(0, RS232baudrate(setting))
            Assert.Equal(0, CANbaudrate(setting))
        Next
        ' Codes outside each table's range give "Error".
        Assert.Equal("Error", DPRS232baudrate(2))
        Assert.Equal("Error", DPCANbaudrate(-1))
    End Sub
End Class
