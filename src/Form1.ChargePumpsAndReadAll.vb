' Keeps a device's register bytes in step with the form. Each of the three numeric controls places
' its value into one nibble of a cached register bit array in mdata, then writes the whole byte
' back to the device. The read-all handler reads each register, splits it into eight bit fields in
' rData, refreshes the GUI after every read, and fills the grid once at the end.
Partial Public Class Form1


    Public rData() As RegData

#Region "Update GUI "


#Region "Write New Data To 20 (0x14) then reload"

    Private Sub numICP2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numICP2.ValueChanged
        Dim chars As Char() = CONVHEXTOBIN(Hex(numICP2.Value)).ToCharArray

        ' Chars 4 to 7 fill bits 7 down to 4 of dReg14. Bits 3 to 0 keep their cached values, so
        ' the nibble set by numICP3 survives this write.
        mdata.dReg14(7) = Val(chars(4))
        mdata.dReg14(6) = Val(chars(5))
        mdata.dReg14(5) = Val(chars(6))
        mdata.dReg14(4) = Val(chars(7))
        Write(20, BinaryToHex(mdata.dReg14))

    End Sub

    Private Sub numICP3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numICP3.ValueChanged
        Dim chars As Char() = CONVHEXTOBIN(Hex(numICP3.Value)).ToCharArray

        ' This handler sets the low nibble of the same dReg14 array, so the whole byte is written
        ' to address 20 again.
        mdata.dReg14(3) = Val(chars(4))
        mdata.dReg14(2) = Val(chars(5))
        mdata.dReg14(1) = Val(chars(6))
        mdata.dReg14(0) = Val(chars(7))
        Write(20, BinaryToHex(mdata.dReg14))

    End Sub

    Private Sub numICP4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numICP4.ValueChanged
        Dim chars As Char() = CONVHEXTOBIN(Hex(numICP4.Value)).ToCharArray

        ' Only bits 3 to 0 of dReg06 change here, and the byte is written to address 6.
        mdata.dReg06(3) = Val(chars(4))
        mdata.dReg06(2) = Val(chars(5))
        mdata.dReg06(1) = Val(chars(6))
        mdata.dReg06(0) = Val(chars(7))
        Write(6, BinaryToHex(mdata.dReg06))

    End Sub

#End Region

#End Region

#Region "Read and load registers 0 to 27"
    Private Sub btnReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAll.Click, btnRealAllToolStripMenuItem.Click
        Dim chars As Char()
        currentRegister = 0
        ' Runs for currentRegister 0 through 28, so rData needs at least 29 entries. Each pass reads
        ' one register address.
        Do
            rc = ReadFromDevice(760, currentRegister, data, 0, 110)
            chars = CONVHEXTOBIN(Hex(data)).ToCharArray
            ' The string order is reversed here: char 7 becomes bit0 and char 0 becomes bit7.
            rData(currentRegister).bit0 = Val(chars(7))
            rData(currentRegister).bit1 = Val(chars(6))
            rData(currentRegister).bit2 = Val(chars(5))
            rData(currentRegister).bit3 = Val(chars(4))
            rData(currentRegister).bit4 = Val(chars(3))
            rData(currentRegister).bit5 = Val(chars(2))
            rData(currentRegister).bit6 = Val(chars(1))
            rData(currentRegister).bit7 = Val(chars(0))
            '' Display the values
            UpdateGUI()
            currentRegister = currentRegister + 1
        Loop Until currentRegister > 28
        ' The grid is filled only after every register has been read.
        LoadReadRegistersToGrid()
    End Sub

#End Region

End Class
