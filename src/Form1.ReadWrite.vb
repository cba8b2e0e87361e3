' Validates the register fields typed on the form, packs them bit by bit into the mdata register
' arrays and sends the register set to the chip, with handlers for reading one register, writing
' one register and writing everything. WriteAll turns each text box value into a binary string
' through Hex and CONVHEXTOBIN and range-checks it. It then copies the characters into register
' arrays whose index 0 is the least significant bit, and splits fields wider than eight bits
' across two registers. Only when every field passes does it call Write for addresses 0 through
' 20. The ICP spinner bypasses WriteAll and writes register 19 as soon as its value changes, while
' single reads and writes use the combo box index as the register address.
Partial Public Class Form1

    ''' <summary>
    ''' numICP1 must be declared WithEvents for the Handles clause on numICP1_ValueChanged to bind
    ''' to it.
    ''' </summary>
    Friend WithEvents numICP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_TOFOffset As System.Windows.Forms.TextBox
    Friend WithEvents txt_InputLines As System.Windows.Forms.TextBox
    Friend WithEvents txt_Lines As System.Windows.Forms.TextBox
    Friend WithEvents txt_Pixel As System.Windows.Forms.TextBox

#Region "Write All to the Chip"
    ''' <summary>
    ''' Fields are checked in a fixed order and the method stops at the first bad one, undoing that
    ''' box's last edit. Fields checked before it have already been copied into mdata, so those
    ''' arrays hold the new bits even though nothing has been sent to the chip.
    ''' </summary>
    Private Sub WriteAll()
        Dim G As String
        Dim ch() As Char

        'Write all of the Fields to the Chip and Save Them to the Data for reference
        G = If(IsNumeric(txt_HSync.Text), CONVHEXTOBIN(Hex(txt_HSync.Text)), "-1")
        ' G is a string, so comparing it with a number converts the binary digits to a decimal
        ' value. "111" (7) is the largest 3-bit pattern. Input 8 gives a string worth 1000 and is
        ' rejected. Text that is not a number gives "-1", which G < 0 rejects.
        If (G > 111 Or G < 0) Then
            MsgBox("Please Enter a HSync Error Value between 0 to 7", MsgBoxStyle.Critical, Me.Text)
            txt_HSync.Undo()
            Exit Sub
        Else
            ' Only characters 5 to 7 are read, the last three of an eight-character string, and
            ' the other bits of dReg00 are left as they were. With "00000101" for 5, bits 2 and 0
            ' become 1 and bit 1 becomes 0.
            ch = G.ToCharArray
            mdata.dReg00(2) = Val(ch(5))
            mdata.dReg00(1) = Val(ch(6))
            mdata.dReg00(0) = Val(ch(7))
        End If

        G = If(IsNumeric(txt_Lock.Text), CONVHEXTOBIN(Hex(txt_Lock.Text)), "-1")
        ' Same numeric comparison with five ones: 31 gives 11111 and passes, while 32 gives 100000
        ' and fails.
        If (G > 11111 Or G < 0) Then
            MsgBox("Please Enter a Lock Control Value between 0 to 31", MsgBoxStyle.Critical, Me.Text)
            txt_Lock.Undo()
            Exit Sub
        Else
            ' The five low bits go into bits 7 to 3, the top of dReg01, so bits 2 to 0 keep their
            ' earlier values.
            ch = G.ToCharArray
            mdata.dReg01(7) = Val(ch(3))
            mdata.dReg01(6) = Val(ch(4))
            mdata.dReg01(5) = Val(ch(5))
            mdata.dReg01(4) = Val(ch(6))
            mdata.dReg01(3) = Val(ch(7))
        End If

        G = If(IsNumeric(txt_Divide.Text), CONVHEXTOBIN(Hex(txt_Divide.Text)), "-1")
        ' A two-bit field: 3 gives 11 and passes, while 4 gives 100 and is rejected.
        If (G > 11 Or G < 0) Then
            MsgBox("Please Enter a HRef Divide Value between 0 to 3", MsgBoxStyle.Critical, Me.Text)
            txt_Divide.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            mdata.dReg03(1) = Val(ch(6))
            mdata.dReg03(0) = Val(ch(7))
        End If

        G = If(IsNumeric(txt_Feedback.Text), CONVHEXTOBIN(Hex(txt_Feedback.Text)), "-1")
        ' Thirteen ones mark the 13-bit limit: 8191 passes, while 8192 gives a one followed by
        ' thirteen zeros and fails.
        If (G > 1111111111111 Or G < 0) Then
            MsgBox("Please Enter a Feedback Divide Value between 0 to 8191", MsgBoxStyle.Critical, Me.Text)
            txt_Feedback.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            ' The string's length picks how the 13-bit value is split: dReg04 takes the low eight
            ' bits and dReg05 bits 4 to 0 take the rest. An eight-character string fits in dReg04
            ' alone, so the high bits are cleared rather than kept from an earlier write.
            If ch.Length = 8 Then
                mdata.dReg04(7) = Val(ch(0))
                mdata.dReg04(6) = Val(ch(1))
                mdata.dReg04(5) = Val(ch(2))
                mdata.dReg04(4) = Val(ch(3))
                mdata.dReg04(3) = Val(ch(4))
                mdata.dReg04(2) = Val(ch(5))
                mdata.dReg04(1) = Val(ch(6))
                mdata.dReg04(0) = Val(ch(7))

                mdata.dReg05(4) = 0
                mdata.dReg05(3) = 0
                mdata.dReg05(2) = 0
                mdata.dReg05(1) = 0
                mdata.dReg05(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg05(4) = 0
                mdata.dReg05(3) = Val(ch(0))
                mdata.dReg05(2) = Val(ch(1))
                mdata.dReg05(1) = Val(ch(2))
                mdata.dReg05(0) = Val(ch(3))
                mdata.dReg04(7) = Val(ch(4))
                mdata.dReg04(6) = Val(ch(5))
                mdata.dReg04(5) = Val(ch(6))
                mdata.dReg04(4) = Val(ch(7))
                mdata.dReg04(3) = Val(ch(8))
                mdata.dReg04(2) = Val(ch(9))
                mdata.dReg04(1) = Val(ch(10))
                mdata.dReg04(0) = Val(ch(11))
            ElseIf ch.Length = 16 Then
                mdata.dReg05(4) = Val(ch(3))
                mdata.dReg05(3) = Val(ch(4))
                mdata.dReg05(2) = Val(ch(5))
                mdata.dReg05(1) = Val(ch(6))
                mdata.dReg05(0) = Val(ch(7))
                mdata.dReg04(7) = Val(ch(8))
                mdata.dReg04(6) = Val(ch(9))
                mdata.dReg04(5) = Val(ch(10))
                mdata.dReg04(4) = Val(ch(11))
                mdata.dReg04(3) = Val(ch(12))
                mdata.dReg04(2) = Val(ch(13))
                mdata.dReg04(1) = Val(ch(14))
                mdata.dReg04(0) = Val(ch(15))
            End If
        End If

        ' Same 13-bit layout as the feedback field: low eight bits in dReg09 and the rest in
        ' dReg0A bits 4 to 0.
        G = If(IsNumeric(txt_CountReset.Text), CONVHEXTOBIN(Hex(txt_CountReset.Text)), "-1")
        If (G > 1111111111111 Or G < 0) Then
            MsgBox("Please Enter a TOF Count Reset Value between 0 to 8191", MsgBoxStyle.Critical, Me.Text)
            txt_CountReset.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            If ch.Length = 8 Then
                mdata.dReg09(7) = Val(ch(0))
                mdata.dReg09(6) = Val(ch(1))
                mdata.dReg09(5) = Val(ch(2))
                mdata.dReg09(4) = Val(ch(3))
                mdata.dReg09(3) = Val(ch(4))
                mdata.dReg09(2) = Val(ch(5))
                mdata.dReg09(1) = Val(ch(6))
                mdata.dReg09(0) = Val(ch(7))

                mdata.dReg0A(4) = 0
                mdata.dReg0A(3) = 0
                mdata.dReg0A(2) = 0
                mdata.dReg0A(1) = 0
                mdata.dReg0A(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg0A(4) = 0
                mdata.dReg0A(3) = Val(ch(0))
                mdata.dReg0A(2) = Val(ch(1))
                mdata.dReg0A(1) = Val(ch(2))
                mdata.dReg0A(0) = Val(ch(3))
                mdata.dReg09(7) = Val(ch(4))
                mdata.dReg09(6) = Val(ch(5))
                mdata.dReg09(5) = Val(ch(6))
                mdata.dReg09(4) = Val(ch(7))
                mdata.dReg09(3) = Val(ch(8))
                mdata.dReg09(2) = Val(ch(9))
                mdata.dReg09(1) = Val(ch(10))
                mdata.dReg09(0) = Val(ch(11))
            ElseIf ch.Length = 16 Then
                mdata.dReg0A(4) = Val(ch(3))
                mdata.dReg0A(3) = Val(ch(4))
                mdata.dReg0A(2) = Val(ch(5))
                mdata.dReg0A(1) = Val(ch(6))
                mdata.dReg0A(0) = Val(ch(7))
                mdata.dReg09(7) = Val(ch(8))
                mdata.dReg09(6) = Val(ch(9))
                mdata.dReg09(5) = Val(ch(10))
                mdata.dReg09(4) = Val(ch(11))
                mdata.dReg09(3) = Val(ch(12))
                mdata.dReg09(2) = Val(ch(13))
                mdata.dReg09(1) = Val(ch(14))
                mdata.dReg09(0) = Val(ch(15))
            End If
        End If

        ' Same 13-bit layout again: low eight bits in dReg0B and the rest in dReg0C bits 4 to 0.
        G = If(IsNumeric(txt_Pixel.Text), CONVHEXTOBIN(Hex(txt_Pixel.Text)), "-1")
        If (G > 1111111111111 Or G < 0) Then
            MsgBox("Please Enter a Output Format Pixels per line Value between 0 to 8191", MsgBoxStyle.Critical, Me.Text)
            txt_Pixel.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            If ch.Length = 8 Then
                mdata.dReg0B(7) = Val(ch(0))
                mdata.dReg0B(6) = Val(ch(1))
                mdata.dReg0B(5) = Val(ch(2))
                mdata.dReg0B(4) = Val(ch(3))
                mdata.dReg0B(3) = Val(ch(4))
                mdata.dReg0B(2) = Val(ch(5))
                mdata.dReg0B(1) = Val(ch(6))
                mdata.dReg0B(0) = Val(ch(7))

                mdata.dReg0C(4) = 0
                mdata.dReg0C(3) = 0
                mdata.dReg0C(2) = 0
                mdata.dReg0C(1) = 0
                mdata.dReg0C(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg0C(4) = 0
                mdata.dReg0C(3) = Val(ch(0))
                mdata.dReg0C(2) = Val(ch(1))
                mdata.dReg0C(1) = Val(ch(2))
                mdata.dReg0C(0) = Val(ch(3))
                mdata.dReg0B(7) = Val(ch(4))
                mdata.dReg0B(6) = Val(ch(5))
                mdata.dReg0B(5) = Val(ch(6))
                mdata.dReg0B(4) = Val(ch(7))
                mdata.dReg0B(3) = Val(ch(8))
                mdata.dReg0B(2) = Val(ch(9))
                mdata.dReg0B(1) = Val(ch(10))
                mdata.dReg0B(0) = Val(ch(11))
            ElseIf ch.Length = 16 Then
                mdata.dReg0C(4) = Val(ch(3))
                mdata.dReg0C(3) = Val(ch(4))
                mdata.dReg0C(2) = Val(ch(5))
                mdata.dReg0C(1) = Val(ch(6))
                mdata.dReg0C(0) = Val(ch(7))
                mdata.dReg0B(7) = Val(ch(8))
                mdata.dReg0B(6) = Val(ch(9))
                mdata.dReg0B(5) = Val(ch(10))
                mdata.dReg0B(4) = Val(ch(11))
                mdata.dReg0B(3) = Val(ch(12))
                mdata.dReg0B(2) = Val(ch(13))
                mdata.dReg0B(1) = Val(ch(14))
                mdata.dReg0B(0) = Val(ch(15))
            End If
        End If

        G = If(IsNumeric(txt_Lines.Text), CONVHEXTOBIN(Hex(txt_Lines.Text)), "-1")
        ' Twelve ones mark a 12-bit limit: 4095 passes and 4096 fails. The largest accepted value,
        ' 4095, is Hex "FFF", only three digits, so this field and the next two need no
        ' sixteen-character branch.
        If (G > 111111111111 Or G < 0) Then
            MsgBox("Please Enter a Output Format Lines per frame Value between 0 to 4095", MsgBoxStyle.Critical, Me.Text)
            txt_Lines.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            ' The low eight bits go in dReg0D and the high four in dReg0E bits 3 to 0.
            If ch.Length = 8 Then
                mdata.dReg0D(7) = Val(ch(0))
                mdata.dReg0D(6) = Val(ch(1))
                mdata.dReg0D(5) = Val(ch(2))
                mdata.dReg0D(4) = Val(ch(3))
                mdata.dReg0D(3) = Val(ch(4))
                mdata.dReg0D(2) = Val(ch(5))
                mdata.dReg0D(1) = Val(ch(6))
                mdata.dReg0D(0) = Val(ch(7))

                mdata.dReg0E(3) = 0
                mdata.dReg0E(2) = 0
                mdata.dReg0E(1) = 0
                mdata.dReg0E(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg0E(4) = 0
                mdata.dReg0E(3) = Val(ch(0))
                mdata.dReg0E(2) = Val(ch(1))
                mdata.dReg0E(1) = Val(ch(2))
                mdata.dReg0E(0) = Val(ch(3))
                mdata.dReg0D(7) = Val(ch(4))
                mdata.dReg0D(6) = Val(ch(5))
                mdata.dReg0D(5) = Val(ch(6))
                mdata.dReg0D(4) = Val(ch(7))
                mdata.dReg0D(3) = Val(ch(8))
                mdata.dReg0D(2) = Val(ch(9))
                mdata.dReg0D(1) = Val(ch(10))
                mdata.dReg0D(0) = Val(ch(11))
            End If
        End If

        G = If(IsNumeric(txt_InputLines.Text), CONVHEXTOBIN(Hex(txt_InputLines.Text)), "-1")
        If (G > 111111111111 Or G < 0) Then
            MsgBox("Please Enter a Input Format Lines per frame Value between 0 to 4095", MsgBoxStyle.Critical, Me.Text)
            txt_InputLines.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            ' The low eight bits go in dReg0F and the high four in dReg10 bits 3 to 0.
            If ch.Length = 8 Then
                mdata.dReg0F(7) = Val(ch(0))
                mdata.dReg0F(6) = Val(ch(1))
                mdata.dReg0F(5) = Val(ch(2))
                mdata.dReg0F(4) = Val(ch(3))
                mdata.dReg0F(3) = Val(ch(4))
                mdata.dReg0F(2) = Val(ch(5))
                mdata.dReg0F(1) = Val(ch(6))
                mdata.dReg0F(0) = Val(ch(7))

                mdata.dReg10(3) = 0
                mdata.dReg10(2) = 0
                mdata.dReg10(1) = 0
                mdata.dReg10(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg10(3) = Val(ch(0))
                mdata.dReg10(2) = Val(ch(1))
                mdata.dReg10(1) = Val(ch(2))
                mdata.dReg10(0) = Val(ch(3))
                mdata.dReg0F(7) = Val(ch(4))
                mdata.dReg0F(6) = Val(ch(5))
                mdata.dReg0F(5) = Val(ch(6))
                mdata.dReg0F(4) = Val(ch(7))
                mdata.dReg0F(3) = Val(ch(8))
                mdata.dReg0F(2) = Val(ch(9))
                mdata.dReg0F(1) = Val(ch(10))
                mdata.dReg0F(0) = Val(ch(11))
            End If
        End If

        ' Ensure the Offset is ok
        G = If(IsNumeric(txt_TOFOffset.Text), CONVHEXTOBIN(Hex(txt_TOFOffset.Text)), "-1")
        ' The offset has the same 12-bit limit as the line counts.
        If (G > 111111111111 Or G < 0) Then
            MsgBox("Please Enter a TOF Offset Value between 0 to 4095", MsgBoxStyle.Critical, Me.Text)
            txt_TOFOffset.Undo()
            Exit Sub
        ElseIf (CInt(txt_TOFOffset.Text) > CInt(txt_InputLines.Text)) Then
            MsgBox("Please Enter a TOF Offset Value Less than the Input Format Lines per Frame Value", MsgBoxStyle.Critical, Me.Text)
            txt_TOFOffset.Undo()
            Exit Sub
        Else
            ch = G.ToCharArray
            ' The low eight bits go in dReg11 and the high four in dReg12 bits 3 to 0.
            If ch.Length = 8 Then
                mdata.dReg11(7) = Val(ch(0))
                mdata.dReg11(6) = Val(ch(1))
                mdata.dReg11(5) = Val(ch(2))
                mdata.dReg11(4) = Val(ch(3))
                mdata.dReg11(3) = Val(ch(4))
                mdata.dReg11(2) = Val(ch(5))
                mdata.dReg11(1) = Val(ch(6))
                mdata.dReg11(0) = Val(ch(7))

                mdata.dReg12(3) = 0
                mdata.dReg12(2) = 0
                mdata.dReg12(1) = 0
                mdata.dReg12(0) = 0
            ElseIf ch.Length = 12 Then
                mdata.dReg12(3) = Val(ch(0))
                mdata.dReg12(2) = Val(ch(1))
                mdata.dReg12(1) = Val(ch(2))
                mdata.dReg12(0) = Val(ch(3))

                mdata.dReg11(7) = Val(ch(4))
                mdata.dReg11(6) = Val(ch(5))
                mdata.dReg11(5) = Val(ch(6))
                mdata.dReg11(4) = Val(ch(7))
                mdata.dReg11(3) = Val(ch(8))
                mdata.dReg11(2) = Val(ch(9))
                mdata.dReg11(1) = Val(ch(10))
                mdata.dReg11(0) = Val(ch(11))
            End If
        End If
        StatusInfo(0)
        ' dReg02, 06, 07, 08, 13 and 14 are not filled by the checks above and are sent as they
        ' stand in mdata. dReg13 is the one numICP1_ValueChanged keeps up to date.
        Write(0, BinaryToHex(mdata.dReg00)) 'address,data
        Write(1, BinaryToHex(mdata.dReg01))
        Write(2, BinaryToHex(mdata.dReg02))
        Write(3, BinaryToHex(mdata.dReg03))
        Write(4, BinaryToHex(mdata.dReg04))
        Write(5, BinaryToHex(mdata.dReg05))
        Write(6, BinaryToHex(mdata.dReg06))
        Write(7, BinaryToHex(mdata.dReg07))
        Write(8, BinaryToHex(mdata.dReg08))
        Write(9, BinaryToHex(mdata.dReg09))
        Write(10, BinaryToHex(mdata.dReg0A))
        Write(11, BinaryToHex(mdata.dReg0B))
        Write(12, BinaryToHex(mdata.dReg0C))
        Write(13, BinaryToHex(mdata.dReg0D))
        Write(14, BinaryToHex(mdata.dReg0E))
        Write(15, BinaryToHex(mdata.dReg0F))
        Write(16, BinaryToHex(mdata.dReg10))
        Write(17, BinaryToHex(mdata.dReg11))
        Write(18, BinaryToHex(mdata.dReg12))
        Write(19, BinaryToHex(mdata.dReg13))
        Write(20, BinaryToHex(mdata.dReg14))

    End Sub
#End Region

#Region "Read & Write to the Chip section"
    'Read From Device'
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        ' A Byte, so the combo box index converts into it and is passed as the register address.
        Dim reg As Byte = 0
        Try
            ' SelectedIndex is -1 when nothing is selected, and assigning that to a Byte throws an
            ' overflow, which the Catch reports as Invalid Format. The combo box item order is
            ' therefore the register numbering.
            reg = cmbReg.SelectedIndex
            rc = ReadFromDevice(760, reg, data, 0, 110) ' I2C address of 760, Y=Anything!, 0=No data to send!, 0=No data to send! Y = number of bytes to read!
        Catch ex As Exception
            MessageBox.Show("Invalid Format!", "LMH1982 I2C Interface", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbReg.Select()
            Exit Sub
        End Try
        ' The read value is listed three ways, hex, decimal and binary, and the hex form is shown.
        ' For example, 44 appears as 0x2Ch, as 44d and as the CONVHEXTOBIN string followed by b.
        CmbReadResults.Items.Clear()
        CmbReadResults.Items.Add("0x" & Hex(data) & "h")
        CmbReadResults.Items.Add(data & "d")
        CmbReadResults.Items.Add(CONVHEXTOBIN(Hex(data)) & "b")
        CmbReadResults.Text = "0x" & Hex(data) & "h"
        StatusInfo(reg)
        ToolStripStatusLabel5.Text = ""
    End Sub

    Private Sub btnWriteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteAll.Click, WriteAllToolStripMenuItem1.Click
        ' Both the button and the menu item run the same full validate-and-write path.
        WriteAll()
    End Sub

    ' Write of a Single Value/Register to the Chip
    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Dim reg As Byte = 0
        Try
            reg = cmbReg.SelectedIndex
            ' The text is assigned to data inside the Try, so text that cannot convert to data's
            ' type leads to the same Invalid Format message as a missing register selection.
            data = txt_Write.Text
            rc = WriteToDevice(760, reg, data, 0, 110)
        Catch ex As Exception
            MessageBox.Show("Invalid Format!", "LMH1982 I2C Interface", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbReg.Select()
            Exit Sub
        End Try
    End Sub

    Private Sub numICP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numICP1.ValueChanged
        ' Only the last five characters are used, filling bits 4 to 0 of dReg13, so bits 7 to 5
        ' keep their earlier values. Example: 20 is Hex "14", "00010100" gives 10100, and bits 4
        ' and 2 are set. Register 19 is written at once rather than waiting for WriteAll.
        Dim ch As Char() = CONVHEXTOBIN(Hex(numICP1.Value)).ToCharArray
        mdata.dReg13(4) = Val(ch(3))
        mdata.dReg13(3) = Val(ch(4))
        mdata.dReg13(2) = Val(ch(5))
        mdata.dReg13(1) = Val(ch(6))
        mdata.dReg13(0) = Val(ch(7))
        Write(19, BinaryToHex(mdata.dReg13))
    End Sub
#End Region
End Class
