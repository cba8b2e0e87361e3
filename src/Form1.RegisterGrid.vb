Partial Public Class Form1

    ''' <summary>
    ''' TOF reset counts, indexed (outputRateClass, inputRateClass): the output and reference
    ''' frame-rate classes, 0 = 23.98, 1 = 24, 2 = 25, 3 = 29.97, 4 = 30, 5 = 50, 6 = 59.94 and 7 = 60 frames/s. Each
    ''' entry is the number of output frames after which both frame sequences line up again.
    ''' </summary>
    Dim TOFarray(,) As Integer = {
        {1, 1000, 960, 4, 800, 480, 2, 400},
        {1001, 1, 24, 1001, 4, 12, 1001, 2},
        {1001, 25, 1, 1001, 5, 1, 1001, 5},
        {5, 1250, 1200, 1, 1000, 600, 1, 500},
        {1001, 5, 6, 1001, 1, 3, 1001, 1},
        {1001, 25, 2, 1001, 5, 1, 1001, 5},
        {5, 2500, 2400, 2, 2000, 1200, 1, 1000},
        {1001, 5, 12, 1001, 2, 6, 1001, 1}}

    ''' <summary>
    ''' Turns each hex digit into four binary digits, most significant first, and pads the result
    ''' with leading zeros to at least eight characters: "7" gives "00000111" and "3E8" gives
    ''' "001111101000". Text that is not hex throws.
    ''' </summary>
    Public Function CONVHEXTOBIN(ByVal hex As String) As String
        Dim bin As String = ""
        For Each digit As Char In hex
            bin &= Convert.ToString(Convert.ToInt32(digit.ToString, 16), 2).PadLeft(4, "0"c)
        Next
        Return bin.PadLeft(8, "0"c)
    End Function

    ''' <summary>
    ''' Sizes rData for registers 0 to 32 and gives the grid one row each, all registers at zero.
    ''' </summary>
    Private Sub InitializeGUI()
        ReDim rData(32)
        DataGrid.Rows.Clear()
        For reg As Integer = 0 To 32
            DataGrid.Rows.Add(Hex(reg).PadLeft(2, "0"c) & "h", "0", "00000000")
        Next
    End Sub

    ''' <summary>
    ''' Shows one register byte in its grid row: hex in column 1, eight binary digits in column 2.
    ''' </summary>
    Private Sub ShowRegister(ByVal row As Integer, ByVal value As Byte)
        DataGrid.Item(1, row).Value = Hex(value)
        DataGrid.Item(2, row).Value = CONVHEXTOBIN(Hex(value))
    End Sub

    ''' <summary>
    ''' Shows mdata's registers 00h to 1Fh in grid rows 0 to 31.
    ''' </summary>
    Private Sub LoadRegistersToGrid()
        Dim regs()() As Integer = {mdata.dReg00, mdata.dReg01, mdata.dReg02, mdata.dReg03,
            mdata.dReg04, mdata.dReg05, mdata.dReg06, mdata.dReg07, mdata.dReg08, mdata.dReg09,
            mdata.dReg0A, mdata.dReg0B, mdata.dReg0C, mdata.dReg0D, mdata.dReg0E, mdata.dReg0F,
            mdata.dReg10, mdata.dReg11, mdata.dReg12, mdata.dReg13, mdata.dReg14, mdata.dReg15,
            mdata.dReg16, mdata.dReg17, mdata.dReg18, mdata.dReg19, mdata.dReg1A, mdata.dReg1B,
            mdata.dReg1C, mdata.dReg1D, mdata.dReg1E, mdata.dReg1F}
        For reg As Integer = 0 To 31
            ShowRegister(reg, BinaryToHex(regs(reg)))
        Next
    End Sub

    ''' <summary>
    ''' Shows each rData entry, as last read from the chip, in its grid row.
    ''' </summary>
    Private Sub LoadReadRegistersToGrid()
        For reg As Integer = 0 To UBound(rData)
            With rData(reg)
                ShowRegister(reg, BinaryStringToHex(.bit7 & .bit6 & .bit5 & .bit4 & .bit3 & .bit2 & .bit1 & .bit0))
            End With
        Next
    End Sub

End Class
