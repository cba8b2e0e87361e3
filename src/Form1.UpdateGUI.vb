' Moves register values read from the device onto the form and into the bit arrays held by mdata.
' UpdateGUI branches on currentRegister and reads only the rData entries for that register or
' register pair. It sets radio buttons, button captions, indicator colours and numeric text boxes,
' and copies the same bits into the matching dReg array. Wide counts are split across two
' registers and are rebuilt as high * 256 + low. update_countReset fills the count reset box from
' TOFarray instead, so whichever of the two methods runs last decides what that box shows.
Partial Public Class Form1

    ''' <summary>
    ''' Refreshes the controls for the register group selected by currentRegister and copies each
    ''' bit read from rData into that register's dReg array. The dReg arrays are indexed by bit
    ''' position, so dReg00(7) holds bit 7 of register 0. Values of currentRegister with no Case
    ''' leave the form and the arrays unchanged.
    ''' </summary>
    Private Sub UpdateGUI()
        ' One As String clause covers all three names, so low, high and hdClockBits are all
        ' strings and must be passed through CDbl before any arithmetic.
        Dim low, high, hdClockBits As String
        ' A count that spans two registers is handled only under the higher register number (5,
        ' 10, 12, 14, 16 and 18). A value such as 4 or 9 matches no Case, so the pair is refreshed
        ' only when currentRegister holds the higher number.
        Select Case currentRegister
            Case Is = 0 'Register 0
                ' For single-bit flags only a value of exactly 1 counts as set. The dReg bit is
                ' written as a literal 1 or 0 rather than copied, so any other value is stored as
                ' 0. Only the chosen radio button is set here, and its partner is never cleared
                ' directly.
                If rData(0).bit7 = 1 Then
                    rd_I2C.Checked = True
                    mdata.dReg00(7) = 1
                Else
                    rd_Gen.Checked = True
                    mdata.dReg00(7) = 0
                End If
                If rData(0).bit6 = 1 Then
                    rd_GenLock.Checked = True
                    mdata.dReg00(6) = 1
                Else
                    rd_FreeRun1.Checked = True
                    mdata.dReg00(6) = 0
                End If
                If rData(0).bit5 = 1 Then
                    rd_I2CRef.Checked = True
                    mdata.dReg00(5) = 1
                Else
                    rd_Ref_Sel.Checked = True
                    mdata.dReg00(5) = 0
                End If
                If rData(0).bit4 = 1 Then
                    rd_RefB.Checked = True
                    mdata.dReg00(4) = 1
                Else
                    rd_RefA.Checked = True
                    mdata.dReg00(4) = 0
                End If
                If rData(0).bit3 = 1 Then
                    rd_ShortFly.Checked = True
                    mdata.dReg00(3) = 1
                Else
                    rd_FreeRun2.Checked = True
                    mdata.dReg00(3) = 0
                End If
                ' Every string passed to BinaryStringToHex is padded with leading "0" characters to
                ' eight characters. A 3-bit field gets five zeros, and a 4-bit field gets four.
                txt_HSync.Text = BinaryStringToHex("00000" & rData(0).bit2 & rData(0).bit1 & rData(0).bit0)
                ' Bits in a multi-bit field are copied unchanged, unlike the flag bits above,
                ' which are stored as literal 0 or 1.
                mdata.dReg00(2) = rData(0).bit2
                mdata.dReg00(1) = rData(0).bit1
                mdata.dReg00(0) = rData(0).bit0

            Case Is = 1 'Register 1
                ' Bits 7 to 3 form a 5-bit lock value. For example, 1,0,0,1,1 become "00010011",
                ' which is 19.
                txt_Lock.Text = BinaryStringToHex("000" & rData(1).bit7 & rData(1).bit6 & rData(1).bit5 & rData(1).bit4 & rData(1).bit3)
                mdata.dReg01(7) = rData(1).bit7
                mdata.dReg01(6) = rData(1).bit6
                mdata.dReg01(5) = rData(1).bit5
                mdata.dReg01(4) = rData(1).bit4
                mdata.dReg01(3) = rData(1).bit3
                ' Bits 2 to 0 only colour the three status indicators, green for 1 and red for
                ' anything else. They are never copied into dReg01.
                If rData(1).bit2 = 1 Then
                    rec_GEN.FillColor = Color.Green
                Else
                    rec_GEN.FillColor = Color.Red
                End If
                ' rec_Ref and rec_REF refer to the same control, because Visual Basic identifiers
                ' are not case-sensitive.
                If rData(1).bit0 = 1 Then
                    rec_Ref.FillColor = Color.Green
                Else : rec_REF.FillColor = Color.Red
                End If
                If rData(1).bit1 = 1 Then
                    rec_SD.FillColor = Color.Green
                Else : rec_SD.FillColor = Color.Red
                End If

            Case Is = 2 'Register 2
                ' Only bits 5 to 0 of register 2 are read. Bits 7 and 6 leave both the form and
                ' dReg02 unchanged.
                If rData(2).bit5 = 1 Then
                    rd_Init.Checked = True
                    mdata.dReg02(5) = 1
                Else
                    rd_Ref_IP.Checked = True
                    mdata.dReg02(5) = 0
                End If
                If rData(2).bit4 = 1 Then
                    rd_27Clock.Checked = True
                    mdata.dReg02(4) = 1
                Else
                    rd_HSync.Checked = True
                    mdata.dReg02(4) = 0
                End If
                If rData(2).bit3 = 1 Then
                    ' The caption shows the raw bit. The integer is converted implicitly, so the
                    ' button reads "1" or "0".
                    btnHSyncA.Text = 1
                    mdata.dReg02(3) = 1
                Else
                    btnHSyncA.Text = 0
                    mdata.dReg02(3) = 0
                End If
                If rData(2).bit2 = 1 Then
                    btnVSyncA.Text = 1
                    mdata.dReg02(2) = 1
                Else
                    btnVSyncA.Text = 0
                    mdata.dReg02(2) = 0
                End If
                If rData(2).bit1 = 1 Then
                    btnHSync.Text = 1
                    mdata.dReg02(1) = 1
                Else
                    btnHSync.Text = 0
                    mdata.dReg02(1) = 0
                End If
                If rData(2).bit0 = 1 Then
                    btnVSyncB.Text = 1
                    mdata.dReg02(0) = 1
                Else
                    btnVSyncB.Text = 0
                    mdata.dReg02(0) = 0
                End If

            Case Is = 3 'Register 3
                ' A 2-bit divide field, so the displayed value ranges from 0 to 3.
                txt_Divide.Text = BinaryStringToHex("000000" & rData(3).bit1 & rData(3).bit0)
                mdata.dReg03(1) = rData(3).bit1
                mdata.dReg03(0) = rData(3).bit0

            Case Is = 5 'Register 4,5
                ' The low register uses all eight bits, so it needs no padding. For example,
                ' 00000101 gives 5.
                low = BinaryStringToHex(rData(4).bit7 & rData(4).bit6 & rData(4).bit5 & rData(4).bit4 & rData(4).bit3 & rData(4).bit2 & rData(4).bit1 & rData(4).bit0)
                mdata.dReg04(7) = rData(4).bit7
                mdata.dReg04(6) = rData(4).bit6
                mdata.dReg04(5) = rData(4).bit5
                mdata.dReg04(4) = rData(4).bit4
                mdata.dReg04(3) = rData(4).bit3
                mdata.dReg04(2) = rData(4).bit2
                mdata.dReg04(1) = rData(4).bit1
                mdata.dReg04(0) = rData(4).bit0
                ' Only bits 4 to 0 of register 5 are read, which makes the high part range from 0
                ' to 31. The largest possible count is 31 * 256 + 255 = 8191.
                high = BinaryStringToHex("000" & rData(5).bit4 & rData(5).bit3 & rData(5).bit2 & rData(5).bit1 & rData(5).bit0)
                ' The high part is weighted by 256, so the count spans 13 bits. For example, high
                ' bits 00001 with low byte 00000101 give 1 * 256 + 5 = 261. CDbl must be able to
                ' parse the strings returned by BinaryStringToHex.
                txt_Feedback.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg05(4) = rData(5).bit4
                mdata.dReg05(3) = rData(5).bit3
                mdata.dReg05(2) = rData(5).bit2
                mdata.dReg05(1) = rData(5).bit1
                mdata.dReg05(0) = rData(5).bit0

            Case Is = 6 'Register 6 
                ' Only the low nibble of register 6 is read, so the value ranges from 0 to 15. The
                ' upper nibble is left out of dReg06.
                numICP4.Text = BinaryStringToHex("0000" & rData(6).bit3 & rData(6).bit2 & rData(6).bit1 & rData(6).bit0)
                mdata.dReg06(3) = rData(6).bit3
                mdata.dReg06(2) = rData(6).bit2
                mdata.dReg06(1) = rData(6).bit1
                mdata.dReg06(0) = rData(6).bit0

            Case Is = 8 'Register 8
                If rData(8).bit5 = 1 Then
                    rd_DIS.Checked = True
                    mdata.dReg08(5) = 1
                Else
                    rd_EN.Checked = True
                    mdata.dReg08(5) = 0
                End If
                If rData(8).bit4 = 1 Then
                    rd_Disabled.Checked = True
                    mdata.dReg08(4) = 1
                Else
                    rd_Enabled.Checked = True
                    mdata.dReg08(4) = 0
                End If
                ' hdClockBits is a two-character string such as "01", not a number. CDbl("01") is 1,
                ' which is why it is compared with 11, 10, 1 and 0.
                hdClockBits = rData(8).bit3 & rData(8).bit2
                ' The two bits are read as a 2-digit decimal number. For example, bit3 = 1 and
                ' bit2 = 0 give "10", which is 10, and that selects rd_148. Any pair that is not
                ' made of 0 and 1 digits matches no branch, and the four radio buttons and
                ' dReg08(3) and dReg08(2) are left as they were.
                If CDbl(hdClockBits) = 11 Then
                    rd_148A.Checked = True
                    mdata.dReg08(3) = 1
                    mdata.dReg08(2) = 1
                ElseIf CDbl(hdClockBits) = 10 Then
                    rd_148.Checked = True
                    mdata.dReg08(3) = 1
                    mdata.dReg08(2) = 0
                ElseIf CDbl(hdClockBits) = 1 Then
                    rd_7425A.Checked = True
                    mdata.dReg08(3) = 0
                    mdata.dReg08(2) = 1
                ElseIf CDbl(hdClockBits) = 0 Then
                    rd_7425.Checked = True
                    mdata.dReg08(3) = 0
                    mdata.dReg08(2) = 0
                End If
                ' Bits 1 and 0 are independent flags that follow the same literal 1 or 0 pattern
                ' as bits 5 and 4.
                If rData(8).bit1 = 1 Then
                    rd_Disabled2.Checked = True
                    mdata.dReg08(1) = 1
                Else
                    rd_Enabled2.Checked = True
                    mdata.dReg08(1) = 0
                End If
                If rData(8).bit0 = 1 Then
                    rd_675.Checked = True
                    mdata.dReg08(0) = 1
                Else
                    rd_27.Checked = True
                    mdata.dReg08(0) = 0
                End If

            Case Is = 10 'Register A,9
                ' Register 10 is split: bits 7 to 5 are separate flags, and bits 4 to 0 are the
                ' high part of the count reset value built below.
                If rData(10).bit7 = 1 Then
                    btnDisTOF.Text = 1
                    mdata.dReg0A(7) = 1
                Else
                    btnDisTOF.Text = 0
                    mdata.dReg0A(7) = 0
                End If
                If rData(10).bit6 = 1 Then
                    btnPulse.Text = 1
                    mdata.dReg0A(6) = 1
                Else
                    btnPulse.Text = 0
                    mdata.dReg0A(6) = 0
                End If
                If rData(10).bit5 = 1 Then
                    btnInit.Text = 1
                    mdata.dReg0A(5) = 1
                Else
                    btnInit.Text = 0
                    mdata.dReg0A(5) = 0
                End If
                ' Register 9 supplies the low byte of the count reset value. It is read here
                ' because register 9 has no Case of its own.
                low = BinaryStringToHex(rData(9).bit7 & rData(9).bit6 & rData(9).bit5 & rData(9).bit4 & rData(9).bit3 & rData(9).bit2 & rData(9).bit1 & rData(9).bit0)
                mdata.dReg09(7) = rData(9).bit7
                mdata.dReg09(6) = rData(9).bit6
                mdata.dReg09(5) = rData(9).bit5
                mdata.dReg09(4) = rData(9).bit4
                mdata.dReg09(3) = rData(9).bit3
                mdata.dReg09(2) = rData(9).bit2
                mdata.dReg09(1) = rData(9).bit1
                mdata.dReg09(0) = rData(9).bit0
                high = BinaryStringToHex("000" & rData(10).bit4 & rData(10).bit3 & rData(10).bit2 & rData(10).bit1 & rData(10).bit0)
                ' Writes the same box that update_countReset fills from TOFarray. For example,
                ' high 00010 with low 00000011 gives 2 * 256 + 3 = 515.
                txt_CountReset.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg0A(4) = rData(10).bit4
                mdata.dReg0A(3) = rData(10).bit3
                mdata.dReg0A(2) = rData(10).bit2
                mdata.dReg0A(1) = rData(10).bit1
                mdata.dReg0A(0) = rData(10).bit0

            Case Is = 12 'Register B,C
                ' Register 12 bit 5 is a clock-select flag, and its bits 4 to 0 become the high
                ' part of the pixel count. Register 11 supplies the full low byte.
                If rData(12).bit5 = 1 Then
                    rd_HDClock.Checked = True
                    mdata.dReg0C(5) = 1
                Else
                    rd_SDClock.Checked = True
                    mdata.dReg0C(5) = 0
                End If
                low = BinaryStringToHex(rData(11).bit7 & rData(11).bit6 & rData(11).bit5 & rData(11).bit4 & rData(11).bit3 & rData(11).bit2 & rData(11).bit1 & rData(11).bit0)
                mdata.dReg0B(7) = rData(11).bit7
                mdata.dReg0B(6) = rData(11).bit6
                mdata.dReg0B(5) = rData(11).bit5
                mdata.dReg0B(4) = rData(11).bit4
                mdata.dReg0B(3) = rData(11).bit3
                mdata.dReg0B(2) = rData(11).bit2
                mdata.dReg0B(1) = rData(11).bit1
                mdata.dReg0B(0) = rData(11).bit0
                high = BinaryStringToHex("000" & rData(12).bit4 & rData(12).bit3 & rData(12).bit2 & rData(12).bit1 & rData(12).bit0)
                ' Uses the same 13-bit scheme as the feedback count, so the range is 0 to 8191.
                txt_Pixel.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg0C(4) = rData(12).bit4
                mdata.dReg0C(3) = rData(12).bit3
                mdata.dReg0C(2) = rData(12).bit2
                mdata.dReg0C(1) = rData(12).bit1
                mdata.dReg0C(0) = rData(12).bit0

            Case Is = 14 'Register D,E
                low = BinaryStringToHex(rData(13).bit7 & rData(13).bit6 & rData(13).bit5 & rData(13).bit4 & rData(13).bit3 & rData(13).bit2 & rData(13).bit1 & rData(13).bit0)
                mdata.dReg0D(7) = rData(13).bit7
                mdata.dReg0D(6) = rData(13).bit6
                mdata.dReg0D(5) = rData(13).bit5
                mdata.dReg0D(4) = rData(13).bit4
                mdata.dReg0D(3) = rData(13).bit3
                mdata.dReg0D(2) = rData(13).bit2
                mdata.dReg0D(1) = rData(13).bit1
                mdata.dReg0D(0) = rData(13).bit0
                ' Register 14 contributes only four bits, so this line count is 12 bits wide. The
                ' maximum is 15 * 256 + 255 = 4095.
                high = BinaryStringToHex("0000" & rData(14).bit3 & rData(14).bit2 & rData(14).bit1 & rData(14).bit0)
                txt_Lines.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg0E(3) = rData(14).bit3
                mdata.dReg0E(2) = rData(14).bit2
                mdata.dReg0E(1) = rData(14).bit1
                mdata.dReg0E(0) = rData(14).bit0

            Case Is = 16 'Register 10,F
                low = BinaryStringToHex(rData(15).bit7 & rData(15).bit6 & rData(15).bit5 & rData(15).bit4 & rData(15).bit3 & rData(15).bit2 & rData(15).bit1 & rData(15).bit0)
                mdata.dReg0F(7) = rData(15).bit7
                mdata.dReg0F(6) = rData(15).bit6
                mdata.dReg0F(5) = rData(15).bit5
                mdata.dReg0F(4) = rData(15).bit4
                mdata.dReg0F(3) = rData(15).bit3
                mdata.dReg0F(2) = rData(15).bit2
                mdata.dReg0F(1) = rData(15).bit1
                mdata.dReg0F(0) = rData(15).bit0
                ' Same 12-bit layout as the line count, with register 15 as the low byte and the
                ' low nibble of register 16 as the high part.
                high = BinaryStringToHex("0000" & rData(16).bit3 & rData(16).bit2 & rData(16).bit1 & rData(16).bit0)
                txt_InputLines.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg10(3) = rData(16).bit3
                mdata.dReg10(2) = rData(16).bit2
                mdata.dReg10(1) = rData(16).bit1
                mdata.dReg10(0) = rData(16).bit0

            Case Is = 18 'Register 12,11
                low = BinaryStringToHex(rData(17).bit7 & rData(17).bit6 & rData(17).bit5 & rData(17).bit4 & rData(17).bit3 & rData(17).bit2 & rData(17).bit1 & rData(17).bit0)
                mdata.dReg11(7) = rData(17).bit7
                mdata.dReg11(6) = rData(17).bit6
                mdata.dReg11(5) = rData(17).bit5
                mdata.dReg11(4) = rData(17).bit4
                mdata.dReg11(3) = rData(17).bit3
                mdata.dReg11(2) = rData(17).bit2
                mdata.dReg11(1) = rData(17).bit1
                mdata.dReg11(0) = rData(17).bit0
                ' Same 12-bit layout again, using register 17 as the low byte and the low nibble
                ' of register 18.
                high = BinaryStringToHex("0000" & rData(18).bit3 & rData(18).bit2 & rData(18).bit1 & rData(18).bit0)
                txt_TOFOffset.Text = CDbl(high) * 256 + CDbl(low)
                mdata.dReg12(3) = rData(18).bit3
                mdata.dReg12(2) = rData(18).bit2
                mdata.dReg12(1) = rData(18).bit1
                mdata.dReg12(0) = rData(18).bit0

            Case Is = 19 'Register 13
                ' A 5-bit field, so numICP1 shows a value from 0 to 31.
                numICP1.Text = BinaryStringToHex("000" & rData(19).bit4 & rData(19).bit3 & rData(19).bit2 & rData(19).bit1 & rData(19).bit0)
                mdata.dReg13(4) = rData(19).bit4
                mdata.dReg13(3) = rData(19).bit3
                mdata.dReg13(2) = rData(19).bit2
                mdata.dReg13(1) = rData(19).bit1
                mdata.dReg13(0) = rData(19).bit0

            Case Is = 20 'Register 14
                ' Register 20 holds two independent 4-bit values. For example, the byte 00111010
                ' puts 3 in numICP2 from the upper nibble and 10 in numICP3 from the lower nibble.
                numICP2.Text = BinaryStringToHex("0000" & rData(20).bit7 & rData(20).bit6 & rData(20).bit5 & rData(20).bit4)
                mdata.dReg14(7) = rData(20).bit7
                mdata.dReg14(6) = rData(20).bit6
                mdata.dReg14(5) = rData(20).bit5
                mdata.dReg14(4) = rData(20).bit4
                numICP3.Text = BinaryStringToHex("0000" & rData(20).bit3 & rData(20).bit2 & rData(20).bit1 & rData(20).bit0)
                mdata.dReg14(3) = rData(20).bit3
                mdata.dReg14(2) = rData(20).bit2
                mdata.dReg14(1) = rData(20).bit1
                mdata.dReg14(0) = rData(20).bit0


        End Select
    End Sub

    ''' <summary>
    ''' Shows the TOFarray entry at outputRateClass, inputRateClass in the count reset box. It
    ''' overwrites any value UpdateGUI placed there from registers 9 and 10.
    ''' </summary>
    Private Sub update_countReset()
        ' TOFarray is indexed with outputRateClass first and inputRateClass second, and its entry
        ' is converted implicitly to text. No dReg array is touched, so mdata.dReg09 and
        ' mdata.dReg0A still hold whatever bits UpdateGUI last copied.
        txt_CountReset.Text = TOFarray(outputRateClass, inputRateClass)
    End Sub

End Class
