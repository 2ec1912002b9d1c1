''' <summary>
''' Holds shared state for a waveform display (margins, scale, axis start and end points, counters,
''' and roll and pitch sample buffers) plus four functions that turn baud-rate text into setting
''' indexes and back. The text-to-index and index-to-text functions are inverses for the listed
''' strings.
''' </summary>
Module variable
    Public Const pi As Double = 3.14159265358979
    Public answer As String
    Public ms_500_cnt As Integer
    Public ms_5000_cnt As Integer
    Public index As Integer
    Public ScaleHeight As Single            '電腦量測 單位mm
    Public ScaleWidth As Single             '電腦量測 單位mm
    Public Xgap As Single
    Public Ygap As Single
    Public partX As Single
    Public partY As Single
    Public xpoint As Single
    Public xpointcnt As Single
    Public XstartPoint As Integer               '波形初始起點的X點
    Public XendPoint As Integer               '波形初始終點的X點

    Public YstartPoint As Integer               '波形初始起點的y點
    Public YendPoint As Integer               '波形初始終點的y點
    Public timeflag As Boolean

    Public Const top_blank As Integer = 30    '上邊30pixel 空白
    Public Const bottom_blank As Integer = 30   '底邊30 pixel 空白，等於分割四次需要扣除30，不然得到4.5 格
    Public Const front_blank As Integer = 30   '左邊30pixel 空白
    Public Const backside_blank As Integer = 20   '右邊20pixel 空白

    ''' <summary>
    ''' An upper bound of 10000 gives 10001 elements, indexes 0 through 10000.
    ''' </summary>
    Public GraphRollData(10000) As Integer                  '最大到1000秒共 10000筆資料
    Public GraphPitchData(10000) As Integer

    '-------------將資料庫的資料字串轉成設定的值 2014/07/31-------------
    Public Function RS232baudrate(ByVal indata As String) As Integer
        ' Matching is exact and case-sensitive, and text matching no case returns the Integer
        ' default 0, the same as "115200 bps".
        Select Case indata
            Case "115200 bps" : RS232baudrate = 0
            Case "230400 bps" : RS232baudrate = 1
        End Select
    End Function

    ''' <summary>
    ''' Unmatched text, such as "500 khz", returns 0, which is the same value as "250 Khz".
    ''' </summary>
    Public Function CANbaudrate(ByVal indata As String) As Integer
        Select Case indata
            Case "250 Khz" : CANbaudrate = 0
            Case "500 Khz" : CANbaudrate = 1
            Case "1 Mhz" : CANbaudrate = 2
        End Select
    End Function

    ''' <summary>
    ''' Any index outside 0 to 2 returns "Error".
    ''' </summary>
    Public Function DPCANbaudrate(ByVal indata As Integer) As String
        Select Case indata
            Case 0 : DPCANbaudrate = "250 Khz"
            Case 1 : DPCANbaudrate = "500 Khz"
            Case 2 : DPCANbaudrate = "1 Mhz"
            Case Else : DPCANbaudrate = "Error"
        End Select
    End Function

    Public Function DPRS232baudrate(ByVal indata As Integer) As String
        Select Case indata
            Case 0 : DPRS232baudrate = "115200 bps"
            Case 1 : DPRS232baudrate = "230400 bps"
            Case Else : DPRS232baudrate = "Error"
        End Select
    End Function

End Module
