' Stand-in for the data-acquisition board driver and the boards behind it, which can't be had
' here. It simulates two boards plainly:
'   board 0, a multi-function board: 8 AI channels, 2 AO channels, two 32-bit DIO ports, one DI
'            and one DO port, counters and 256 bytes of memory;
'   board 1, a DIO and counter board: four 8-bit DIO ports, counters, no AI, no AO, no memory.
' Where the environment variable UNIDAQ_BOARDS is set, only that many of them are installed, so
' that a start with no board can be tried (UNIDAQ_BOARDS=0).
' Every function returns 0 for success or one of the error codes below. Each call that drives an
' output prints one line to standard output, so that a person sees what the board received.
Public Module UniDAQ

    Public Structure IXUD_CARD_INFO
        Public wAIChannels As UShort
        Public wAOChannels As UShort
        Public wDIOPorts As UShort
        Public wDIPorts As UShort
        Public wDOPorts As UShort
        Public wDIOPortWidth As UShort
    End Structure

    Public Structure IXUD_DEVICE_INFO
        Public wBoardNo As UShort
    End Structure

    Public Delegate Sub CallBackFun(ByVal Param As UInteger)

    Private Const ERR_NO_AI_CHANNEL As UShort = 1
    Private Const ERR_BAD_SAMPLE_RATE As UShort = 2
    Private Const ERR_BAD_MEMORY_ACCESS As UShort = 3

    ' PollingAIScan takes no rate: its scans are this far apart.
    Private Const POLLING_RATE As Single = 10000
    ' The input that a pacer DI capture samples is a binary counter ticking at this clock.
    Private Const DI_CLOCK As Double = 1000000.0

    Private Class Board
        Public sModelName As String
        Public sCardInfo As IXUD_CARD_INFO
        Public bMemory() As Byte
        Public dwDOValue As New Dictionary(Of UShort, UInteger)
        ' The running AI scan: its channels, rate, the next scan to read and the samples taken.
        Public wChannelList() As UShort
        Public fSampleRate As Single
        Public dwNextScan As UInteger
        Public dwSamples As UInteger
        Public tmrScan As System.Threading.Timer
        Public MyCallBack As CallBackFun
        Public dwAIBufferSize As UInteger
        Public bOverflow As Boolean
        Public dwCallBackParam As UInteger
        Public fDISampleRate As Single
    End Class

    Private sBoards() As Board

    Private Function NewBoard(ByVal sModelName As String, ByVal wAIChannels As UShort, ByVal wAOChannels As UShort, ByVal wDIOPorts As UShort, ByVal wDIOPortWidth As UShort, ByVal wDIPorts As UShort, ByVal wDOPorts As UShort, ByVal iMemorySize As Integer) As Board
        Dim b As New Board
        b.sModelName = sModelName
        b.sCardInfo.wAIChannels = wAIChannels
        b.sCardInfo.wAOChannels = wAOChannels
        b.sCardInfo.wDIOPorts = wDIOPorts
        b.sCardInfo.wDIOPortWidth = wDIOPortWidth
        b.sCardInfo.wDIPorts = wDIPorts
        b.sCardInfo.wDOPorts = wDOPorts
        ReDim b.bMemory(iMemorySize - 1)
        Return b
    End Function

    Public Function Ixud_DriverInit(ByRef wTotalBoards As UShort) As UShort
        sBoards = New Board() {NewBoard("MF-8AI2AO Multi-function", 8, 2, 2, 32, 1, 1, 256), NewBoard("DIO-CT Digital I/O Counter", 0, 0, 4, 8, 0, 0, 0)}
        Dim sInstalled As String = Environment.GetEnvironmentVariable("UNIDAQ_BOARDS")
        If sInstalled IsNot Nothing Then ReDim Preserve sBoards(CInt(sInstalled) - 1)
        wTotalBoards = sBoards.Length
        Return 0
    End Function

    Public Function Ixud_DriverClose() As UShort
        Return 0
    End Function

    Public Function Ixud_GetCardInfo(ByVal wBoardNo As UShort, ByRef sDevInfo As IXUD_DEVICE_INFO, ByRef sCardInfo As IXUD_CARD_INFO, ByRef szModelName As String) As UShort
        sDevInfo.wBoardNo = wBoardNo
        sCardInfo = sBoards(wBoardNo).sCardInfo
        szModelName = sBoards(wBoardNo).sModelName
        Return 0
    End Function

    '--- Analog input -------------------------------------------------------

    ' Channel c carries a 4 V sine wave of (c + 1) * 100 Hz.
    Private Function AIValue(ByVal wChannel As UShort, ByVal dTime As Double) As Single
        Return CSng(4.0 * Math.Sin(2.0 * Math.PI * (wChannel + 1) * 100.0 * dTime))
    End Function

    ' Fills dwCount values interleaved by channel: sample k of channel c at index k * channels + c,
    ' taken at time k / rate.
    Private Sub FillAI(ByVal wChannelList() As UShort, ByVal wChannels As UShort, ByVal fSampleRate As Single, ByVal dwFirstScan As UInteger, ByVal dwCount As UInteger, ByVal fValueArray() As Single)
        For i As Integer = 0 To CInt(dwCount) - 1
            fValueArray(i) = AIValue(wChannelList(i Mod wChannels), (dwFirstScan + i \ wChannels) / fSampleRate)
        Next
    End Sub

    Public Function Ixud_ConfigAI(ByVal wBoardNo As UShort, ByVal wBufferAllocSize As UShort, ByVal dwAIBufferSize As UInteger, ByVal wCardType As UShort, ByVal wDelaySettlingTime As UShort) As UShort
        If sBoards(wBoardNo).sCardInfo.wAIChannels = 0 Then Return ERR_NO_AI_CHANNEL
        sBoards(wBoardNo).dwAIBufferSize = dwAIBufferSize
        Return 0
    End Function

    ' A count of 0 starts a continuous scan, which calls the event callback each time its
    ' parameter's number of samples is due.
    Public Function Ixud_StartAIScan(ByVal wBoardNo As UShort, ByVal wChannels As UShort, ByVal wChannelList() As UShort, ByVal wConfigList() As UShort, ByVal fSampleRate As Single, ByVal dwDataCount As UInteger) As UShort
        Dim b As Board = sBoards(wBoardNo)
        b.fSampleRate = 0
        If fSampleRate <= 0 Then Return ERR_BAD_SAMPLE_RATE
        b.wChannelList = New UShort(wChannels - 1) {}
        Array.Copy(wChannelList, b.wChannelList, wChannels)
        b.fSampleRate = fSampleRate
        b.dwNextScan = 0
        b.dwSamples = 0
        b.bOverflow = False
        If dwDataCount = 0 AndAlso b.MyCallBack IsNot Nothing Then
            Dim iPeriod As Integer = Math.Max(1, CInt(1000.0 * b.dwCallBackParam / (fSampleRate * wChannels)))
            b.tmrScan = New System.Threading.Timer(AddressOf ScanTick, b, iPeriod, iPeriod)
        End If
        Return 0
    End Function

    Private Sub ScanTick(ByVal state As Object)
        Dim b As Board = CType(state, Board)
        Dim MyCallBack As CallBackFun = b.MyCallBack
        b.dwSamples += b.dwCallBackParam
        ' The driver's buffer holds dwAIBufferSize KB of 2-byte samples; more unread ones overflow it.
        If (CLng(b.dwSamples) - CLng(b.dwNextScan) * b.wChannelList.Length) * 2 > CLng(b.dwAIBufferSize) * 1024 Then b.bOverflow = True
        If MyCallBack IsNot Nothing Then MyCallBack(b.dwCallBackParam)
    End Sub

    Public Function Ixud_GetAIBuffer(ByVal wBoardNo As UShort, ByVal dwDataCount As UInteger, ByVal fValueArray() As Single) As UShort
        Dim b As Board = sBoards(wBoardNo)
        ' A scan that was refused took no samples.
        If b.fSampleRate = 0 Then Return 0
        Dim wChannels As UShort = b.wChannelList.Length
        FillAI(b.wChannelList, wChannels, b.fSampleRate, b.dwNextScan, dwDataCount, fValueArray)
        b.dwNextScan += dwDataCount \ wChannels
        Return 0
    End Function

    Public Function Ixud_StopAI(ByVal wBoardNo As UShort) As UShort
        Dim b As Board = sBoards(wBoardNo)
        If b.tmrScan IsNot Nothing Then b.tmrScan.Dispose()
        b.tmrScan = Nothing
        Return 0
    End Function

    Public Function Ixud_PollingAIScan(ByVal wBoardNo As UShort, ByVal wChannels As UShort, ByVal wChannelList() As UShort, ByVal wConfigList() As UShort, ByVal dwDataCount As UInteger, ByVal fValueArray() As Single) As UShort
        FillAI(wChannelList, wChannels, POLLING_RATE, 0, dwDataCount * wChannels, fValueArray)
        Return 0
    End Function

    Public Function Ixud_SetEventCallback(ByVal wBoardNo As UShort, ByVal wEventType As UShort, ByVal wInterruptSource As UShort, ByRef hEvent As Integer, ByVal CallbackFun As CallBackFun, ByVal dwCallBackParameter As UInteger) As UShort
        sBoards(wBoardNo).MyCallBack = CallbackFun
        sBoards(wBoardNo).dwCallBackParam = dwCallBackParameter
        hEvent = wBoardNo + 1
        Return 0
    End Function

    Public Function Ixud_RemoveEventCallback(ByVal wBoardNo As UShort, ByVal wInterruptSource As UShort) As UShort
        sBoards(wBoardNo).MyCallBack = Nothing
        Return 0
    End Function

    ' Status 1 is normal, 2 an overflow; the count is the samples taken since the scan started.
    Public Function Ixud_GetBufferStatus(ByVal wBoardNo As UShort, ByRef wBufferStatus As UShort, ByRef dwDataCount As UInteger) As UShort
        wBufferStatus = If(sBoards(wBoardNo).bOverflow, 2US, 1US)
        dwDataCount = sBoards(wBoardNo).dwSamples
        Return 0
    End Function

    '--- Digital input and output -------------------------------------------

    Public Function Ixud_StartDI(ByVal wBoardNo As UShort, ByVal wPortNo As UShort, ByVal wConfigCode As UShort, ByVal fSampleRate As Single, ByVal dwDataCount As UInteger) As UShort
        sBoards(wBoardNo).fDISampleRate = 0
        If fSampleRate <= 0 Then Return ERR_BAD_SAMPLE_RATE
        sBoards(wBoardNo).fDISampleRate = fSampleRate
        Return 0
    End Function

    ' Sample k holds the port number in its top byte and the counter at time k / rate below it.
    Public Function Ixud_GetDIBufferH(ByVal wBoardNo As UShort, ByVal wPortNo As UShort, ByVal dwDataCount As UInteger, ByVal dwDIBuffer() As UInteger) As UShort
        ' A capture that was refused took no samples.
        If sBoards(wBoardNo).fDISampleRate = 0 Then Return 0
        For k As Integer = 0 To CInt(dwDataCount) - 1
            dwDIBuffer(k) = (CUInt(wPortNo) << 24) Or CUInt(CULng(Math.Floor(k * DI_CLOCK / sBoards(wBoardNo).fDISampleRate)) And &HFFFFFFUL)
        Next
        Return 0
    End Function

    Public Function Ixud_StopDI(ByVal wBoardNo As UShort, ByVal wPortNo As UShort) As UShort
        Return 0
    End Function

    ' A loopback cable: each input port reads the word last written to the port of its number.
    Public Function Ixud_ReadDI(ByVal wBoardNo As UShort, ByVal wPortNo As UShort, ByRef dwDIVal As UInteger) As UShort
        dwDIVal = 0
        sBoards(wBoardNo).dwDOValue.TryGetValue(wPortNo, dwDIVal)
        Return 0
    End Function

    Public Function Ixud_WriteDO(ByVal wBoardNo As UShort, ByVal wPortNo As UShort, ByVal dwDOVal As UInteger) As UShort
        sBoards(wBoardNo).dwDOValue(wPortNo) = dwDOVal
        Console.WriteLine("Board {0} DO port {1} = 0x{2:X8}", wBoardNo, wPortNo, dwDOVal)
        Return 0
    End Function

    Public Function Ixud_SetDIOModes32(ByVal wBoardNo As UShort, ByVal dwDioModeMask As UInteger) As UShort
        Return 0
    End Function

    '--- Counters -----------------------------------------------------------

    Public Function Ixud_SetCounter(ByVal wBoardNo As UShort, ByVal wCounterNo As UShort, ByVal wCounterMode As UShort, ByVal dwCounterValue As UInteger) As UShort
        Console.WriteLine("Board {0} counter {1} mode {2} count {3}", wBoardNo, wCounterNo, wCounterMode, dwCounterValue)
        Return 0
    End Function

    Public Function Ixud_DisableCounter(ByVal wBoardNo As UShort, ByVal wCounterNo As UShort) As UShort
        Console.WriteLine("Board {0} counter {1} disabled", wBoardNo, wCounterNo)
        Return 0
    End Function

    '--- Analog output ------------------------------------------------------

    ' Range code 16 is 0 to 20 mA, 17 is 4 to 20 mA.
    Public Function Ixud_ConfigAO(ByVal wBoardNo As UShort, ByVal wChannel As UShort, ByVal wCfgCode As UShort) As UShort
        Return 0
    End Function

    Public Function Ixud_WriteAOCurrent(ByVal wBoardNo As UShort, ByVal wChannel As UShort, ByVal fValue As Single) As UShort
        Console.WriteLine("Board {0} AO channel {1} = {2} mA", wBoardNo, wChannel, fValue)
        Return 0
    End Function

    Public Function Ixud_WriteAOCurrentH(ByVal wBoardNo As UShort, ByVal wChannel As UShort, ByVal dwValue As UInteger) As UShort
        Console.WriteLine("Board {0} AO channel {1} = code 0x{2:X}", wBoardNo, wChannel, dwValue)
        Return 0
    End Function

    '--- Memory -------------------------------------------------------------

    ' Size is 8, 16 or 32 bits; the bytes are little-endian from the byte offset.
    Private Function MemoryBytes(ByVal wBoardNo As UShort, ByVal dwOffset As UInteger, ByVal wSize As UShort) As Integer
        If wSize <> 8 AndAlso wSize <> 16 AndAlso wSize <> 32 Then Return 0
        If dwOffset + wSize \ 8 > sBoards(wBoardNo).bMemory.Length Then Return 0
        Return wSize \ 8
    End Function

    Public Function Ixud_ReadMemory(ByVal wBoardNo As UShort, ByVal dwOffset As UInteger, ByVal wSize As UShort, ByRef dwValue As UInteger) As UShort
        Dim iBytes As Integer = MemoryBytes(wBoardNo, dwOffset, wSize)
        If iBytes = 0 Then Return ERR_BAD_MEMORY_ACCESS
        dwValue = 0
        For i As Integer = 0 To iBytes - 1
            dwValue = dwValue Or (CUInt(sBoards(wBoardNo).bMemory(dwOffset + i)) << (8 * i))
        Next
        Return 0
    End Function

    Public Function Ixud_WriteMemory(ByVal wBoardNo As UShort, ByVal dwOffset As UInteger, ByVal wSize As UShort, ByVal dwValue As UInteger) As UShort
        Dim iBytes As Integer = MemoryBytes(wBoardNo, dwOffset, wSize)
        If iBytes = 0 Then Return ERR_BAD_MEMORY_ACCESS
        For i As Integer = 0 To iBytes - 1
            sBoards(wBoardNo).bMemory(dwOffset + i) = CByte((dwValue >> (8 * i)) And &HFFUI)
        Next
        Console.WriteLine("Board {0} memory offset {1} ({2} bits) = 0x{3:X}", wBoardNo, dwOffset, wSize, dwValue)
        Return 0
    End Function

End Module
