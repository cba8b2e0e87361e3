' Lets a user read and set the bit fields of a device reached through a USB adapter, keeping an
' in-memory image of its registers as per-bit arrays in mdata. On load the form detects the
' adapter, calls the port B setup routines, seeds the image with Defaults and shows it. The
' radio-button handlers flip single bits in that image, and BinaryToHex and BinaryStringToHex pack
' eight bits into one byte. Write sends a byte to device &H2F8, and Timer reads one from it to
' colour three status rectangles, re-arming aTimer with the period picked in cmbTime. The shared
' fields rc and data carry the last call's return code and byte, so StatusInfo must run after the
' call whose outcome it reports.
Partial Public Class Form1
    ''' <summary>
    ''' Last byte written or read; StatusInfo prints it in hex in ToolStripStatusLabel5, and
    ''' ReadFromDevice fills it in Timer.
    ''' </summary>
    Public data As Byte
    ''' <summary>
    ''' Return code of the most recent device or USB call; StatusInfo maps it to status text, so
    ''' each call overwrites the previous outcome.
    ''' </summary>
    Public rc As Byte
    ''' <summary>
    ''' Register image: one integer array per register (dReg00, dReg01 …), indexed by bit number,
    ''' with index 7 as the most significant bit.
    ''' </summary>
    Dim mdata As New Data
    ''' <summary>
    ''' Error codes compared against rc in StatusInfo; any value other than these, 0 and 1 blanks
    ''' the ACK label.
    ''' </summary>
    Public Const ERROR_USBIO = &H84
    Public Const ERROR_NOACK0 = &H85
    Public Const ERROR_NOACK1 = &H86
    Public Const ERROR_NOACK2 = &H87
    Public Const ERROR_NOACK = &H88
    Dim currentRegister As Integer

    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmbTime As System.Windows.Forms.ComboBox
    Friend WithEvents rec_REF As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents rec_GEN As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents aTimer As System.Windows.Forms.Timer
    Friend WithEvents rec_SD As Microsoft.VisualBasic.PowerPacks.RectangleShape

    ''' <summary>
    ''' Packs bits dReg(7)..dReg(0) into one byte: each nibble is turned into a four-digit string,
    ''' looked up as a hex digit, and "&amp;H" plus both digits is converted to Byte. Example: the
    ''' Defaults for dReg00 (bits 7..0 = 1,0,1,0,0,0,1,1) give "1010" → "A" and "0011" → "3", so
    ''' "&amp;HA3" = 163. The array needs at least 8 elements. Any element other than 0 or 1 leaves
    ''' its nibble unmatched, so the raw digits stay in the string and the conversion throws.
    ''' </summary>
    Public Function BinaryToHex(ByVal dReg() As Integer) As Byte

        Dim Low As String
        Dim High As String

        ' Built most significant bit first, so the string reads as the usual binary numeral for
        ' the upper nibble.
        High = dReg(7).ToString + dReg(6).ToString + dReg(5).ToString + dReg(4).ToString
        Low = dReg(3).ToString + dReg(2).ToString + dReg(1).ToString + dReg(0).ToString


        Select Case High
            Case "0000"
                High = "0"
            Case "0001"
                High = "1"
            Case "0010"
                High = "2"
            Case "0011"
                High = "3"
            Case "0100"
                High = "4"
            Case "0101"
                High = "5"
            Case "0110"
                High = "6"
            Case "0111"
                High = "7"
            Case "1000"
                High = "8"
            Case "1001"
                High = "9"
            Case "1010"
                High = "A"
            Case "1011"
                High = "B"
            Case "1100"
                High = "C"
            Case "1101"
                High = "D"
            Case "1110"
                High = "E"
            Case "1111"
                High = "F"
        End Select

        Select Case Low
            Case "0000"
                Low = "0"
            Case "0001"
                Low = "1"
            Case "0010"
                Low = "2"
            Case "0011"
                Low = "3"
            Case "0100"
                Low = "4"
            Case "0101"
                Low = "5"
            Case "0110"
                Low = "6"
            Case "0111"
                Low = "7"
            Case "1000"
                Low = "8"
            Case "1001"
                Low = "9"
            Case "1010"
                Low = "A"
            Case "1011"
                Low = "B"
            Case "1100"
                Low = "C"
            Case "1101"
                Low = "D"
            Case "1110"
                Low = "E"
            Case "1111"
                Low = "F"
        End Select

        'Validation of the resultant byte
        Return CType("&H" + High + Low, Byte)
    End Function
    ''' <summary>
    ''' Same packing as BinaryToHex, but from a text numeral whose character 0 is the most
    ''' significant bit. Example: "10100011" → "A" and "3" → &amp;HA3 = 163. Fewer than 8 characters
    ''' raises IndexOutOfRangeException, characters past the eighth are ignored, and any character
    ''' other than '0' or '1' in the first eight makes the final conversion throw.
    ''' </summary>
    Public Function BinaryStringToHex(ByVal binaryValue As String) As Byte

        Dim High As String
        Dim Low As String
        Dim BinAry As Char() = binaryValue.ToCharArray()
        High = BinAry(0).ToString + BinAry(1).ToString + BinAry(2).ToString + BinAry(3).ToString
        Low = BinAry(4).ToString + BinAry(5).ToString + BinAry(6).ToString + BinAry(7).ToString

        Select Case High
            Case "0000"
                High = "0"
            Case "0001"
                High = "1"
            Case "0010"
                High = "2"
            Case "0011"
                High = "3"
            Case "0100"
                High = "4"
            Case "0101"
                High = "5"
            Case "0110"
                High = "6"
            Case "0111"
                High = "7"
            Case "1000"
                High = "8"
            Case "1001"
                High = "9"
            Case "1010"
                High = "A"
            Case "1011"
                High = "B"
            Case "1100"
                High = "C"
            Case "1101"
                High = "D"
            Case "1110"
                High = "E"
            Case "1111"
                High = "F"
        End Select

        Select Case Low
            Case "0000"
                Low = "0"
            Case "0001"
                Low = "1"
            Case "0010"
                Low = "2"
            Case "0011"
                Low = "3"
            Case "0100"
                Low = "4"
            Case "0101"
                Low = "5"
            Case "0110"
                Low = "6"
            Case "0111"
                Low = "7"
            Case "1000"
                Low = "8"
            Case "1001"
                Low = "9"
            Case "1010"
                Low = "A"
            Case "1011"
                Low = "B"
            Case "1100"
                Low = "C"
            Case "1101"
                Low = "D"
            Case "1110"
                Low = "E"
            Case "1111"
                Low = "F"
        End Select

        'Validation of the resultant byte
        Return CType("&H" + High + Low, Byte)

    End Function



    ''' <summary>
    ''' Start-up order matters: InitializeGUI clears the bit boxes first, Defaults then fills the
    ''' register image, and LoadRegistersToGrid runs last so the text boxes show those defaults
    ''' rather than zeros.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' USB detection routine, any error will be indicated and the message will be: USB I/O Error
        rc = USBDeviceDetect(0)
        ' Only a detection result of exactly 1 counts as connected here; every other value is
        ' shown as an I/O error.
        If rc <> 1 Then
            ToolStripStatusLabel3.Text = "USB I/O error"
        Else
            ToolStripStatusLabel3.Text = "USB Connected"
        End If

        ' These calls overwrite rc, so the StatusInfo(0) call below reports the port B write, not
        ' the detection result above.
        rc = WriteToPortBConfig(255)
        rc = WriteToPortB(0)

        'ToolStripStatusLabel3 is the Status information replacing the message box when a button is pressed: eg write data to reg 10 Data ACK
        StatusInfo(0)

        'This routine hides the boxes of bits that cannot be changed, initializes the registers to zero by hiding the 1 in the bit box
        'causing the hex value in the text box to be all zeros
        InitializeGUI()

        'Defaults for the registers
        Defaults()

        'Loads register values into text boxes
        LoadRegistersToGrid()
    End Sub
    ''' <summary>
    ''' Seeds the register image with power-up values, one bit at a time. Bits and registers not
    ''' assigned here keep whatever value mdata already held. Examples of the resulting bytes:
    ''' dReg00 = &amp;HA3, dReg04 and dReg0B = &amp;HB4, dReg0D and dReg0F = &amp;H0D, dReg13 and
    ''' dReg14 = &amp;H88, dReg09 = &amp;H01.
    ''' </summary>
    Public Sub Defaults()
        mdata.dReg00(7) = 1
        mdata.dReg00(6) = 0
        mdata.dReg00(5) = 1
        mdata.dReg00(4) = 0
        mdata.dReg00(3) = 0
        mdata.dReg00(2) = 0
        mdata.dReg00(1) = 1
        mdata.dReg00(0) = 1

        ' Only bits 7..3 are set for this register; bits 2..0 are left as they were.
        mdata.dReg01(7) = 1
        mdata.dReg01(6) = 0
        mdata.dReg01(5) = 0
        mdata.dReg01(4) = 0
        mdata.dReg01(3) = 0

        ' Only the low five bits get defaults here; bits 5..7 are left alone, and bits 4 and 5 are
        ' the ones the HSync/27Clock and Init/Ref_IP handlers toggle.
        mdata.dReg02(4) = 0
        mdata.dReg02(3) = 0
        mdata.dReg02(2) = 0
        mdata.dReg02(1) = 0
        mdata.dReg02(0) = 0

        mdata.dReg03(2) = 0
        mdata.dReg03(1) = 0
        mdata.dReg03(0) = 1

        mdata.dReg04(7) = 1
        mdata.dReg04(6) = 0
        mdata.dReg04(5) = 1
        mdata.dReg04(4) = 1
        mdata.dReg04(3) = 0
        mdata.dReg04(2) = 1
        mdata.dReg04(1) = 0
        mdata.dReg04(0) = 0

        mdata.dReg05(4) = 0
        mdata.dReg05(3) = 0
        mdata.dReg05(2) = 1
        mdata.dReg05(1) = 1
        mdata.dReg05(0) = 0

        ' Bits 4..0 default to 0,0,1,0,0; the handlers for bits 5..0 below change them later.
        mdata.dReg08(4) = 0
        mdata.dReg08(3) = 0
        mdata.dReg08(2) = 1
        mdata.dReg08(1) = 0
        mdata.dReg08(0) = 0

        mdata.dReg09(7) = 0
        mdata.dReg09(6) = 0
        mdata.dReg09(5) = 0
        mdata.dReg09(4) = 0
        mdata.dReg09(3) = 0
        mdata.dReg09(2) = 0
        mdata.dReg09(1) = 0
        mdata.dReg09(0) = 1

        mdata.dReg0A(6) = 0
        mdata.dReg0A(5) = 0
        mdata.dReg0A(4) = 0
        mdata.dReg0A(3) = 0
        mdata.dReg0A(2) = 0
        mdata.dReg0A(1) = 0
        mdata.dReg0A(0) = 0

        mdata.dReg0B(7) = 1
        mdata.dReg0B(6) = 0
        mdata.dReg0B(5) = 1
        mdata.dReg0B(4) = 1
        mdata.dReg0B(3) = 0
        mdata.dReg0B(2) = 1
        mdata.dReg0B(1) = 0
        mdata.dReg0B(0) = 0

        mdata.dReg0C(5) = 0
        mdata.dReg0C(4) = 0
        mdata.dReg0C(3) = 0
        mdata.dReg0C(2) = 1
        mdata.dReg0C(1) = 1
        mdata.dReg0C(0) = 0

        mdata.dReg0D(7) = 0
        mdata.dReg0D(6) = 0
        mdata.dReg0D(5) = 0
        mdata.dReg0D(4) = 0
        mdata.dReg0D(3) = 1
        mdata.dReg0D(2) = 1
        mdata.dReg0D(1) = 0
        mdata.dReg0D(0) = 1

        mdata.dReg0E(3) = 0
        mdata.dReg0E(2) = 0
        mdata.dReg0E(1) = 1
        mdata.dReg0E(0) = 0

        mdata.dReg0F(7) = 0
        mdata.dReg0F(6) = 0
        mdata.dReg0F(5) = 0
        mdata.dReg0F(4) = 0
        mdata.dReg0F(3) = 1
        mdata.dReg0F(2) = 1
        mdata.dReg0F(1) = 0
        mdata.dReg0F(0) = 1

        mdata.dReg10(3) = 0
        mdata.dReg10(2) = 0
        mdata.dReg10(1) = 1
        mdata.dReg10(0) = 0

        mdata.dReg11(7) = 0
        mdata.dReg11(6) = 0
        mdata.dReg11(5) = 0
        mdata.dReg11(4) = 0
        mdata.dReg11(3) = 0
        mdata.dReg11(2) = 0
        mdata.dReg11(1) = 0
        mdata.dReg11(0) = 0

        mdata.dReg12(3) = 0
        mdata.dReg12(2) = 0
        mdata.dReg12(1) = 0
        mdata.dReg12(0) = 0

        mdata.dReg13(7) = 1
        mdata.dReg13(6) = 0
        mdata.dReg13(5) = 0
        mdata.dReg13(4) = 0
        mdata.dReg13(3) = 1
        mdata.dReg13(2) = 0
        mdata.dReg13(1) = 0
        mdata.dReg13(0) = 0

        mdata.dReg14(7) = 1
        mdata.dReg14(6) = 0
        mdata.dReg14(5) = 0
        mdata.dReg14(4) = 0
        mdata.dReg14(3) = 1
        mdata.dReg14(2) = 0
        mdata.dReg14(1) = 0
        mdata.dReg14(0) = 0
    End Sub
    ''' <summary>
    ''' Shows rc as text and the register and data bytes as hex. The rc = 1 case also rewrites the
    ''' connection label, so after an I/O error that label stays "USB I/O Error" until some call
    ''' returns 1.
    ''' </summary>
    Private Sub StatusInfo(ByVal Register As Byte)


        ' Both 0 and 1 are reported as a full acknowledge.
        If rc = 0 Then
            ToolStripStatusLabel4.Text = "All ACK," & rc
        ElseIf rc = 1 Then
            ToolStripStatusLabel3.Text = "USB Connected"
            ToolStripStatusLabel4.Text = "All ACK," & rc
        ElseIf rc = ERROR_USBIO Then
            ToolStripStatusLabel3.Text = "USB I/O Error," & rc
        ElseIf rc = ERROR_NOACK2 Then
            ToolStripStatusLabel4.Text = "I2C ACK2 missing," & rc
        ElseIf rc = ERROR_NOACK0 Then
            ToolStripStatusLabel4.Text = "I2C ACK0 missing:Aborted," & rc
        ElseIf rc = ERROR_NOACK1 Then
            ToolStripStatusLabel4.Text = "I2C ACK1 missing:Aborted," & rc
        ElseIf rc = ERROR_NOACK Then
            ToolStripStatusLabel4.Text = "NO ACK"
        Else
            ToolStripStatusLabel4.Text = ""
        End If
        'Status label that displays address,data,error code
        ToolStripStatusLabel5.Text = Hex(Register) + "," + Hex(data)


    End Sub

    ''' <summary>
    ''' End stops the whole application at once instead of just closing this form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub
    ''' <summary>
    ''' Sets the poll period from cmbTime, re-arms aTimer, reads one byte from device &amp;H2F8 into
    ''' data and colours the GEN, SD and REF rectangles from it. The six cases differ only in the
    ''' interval, which is 5000 × (index + 1) ms (index 2 → 15000 ms = 15 s). With no item selected
    ''' (index -1) no case runs, so the timer interval is left unchanged and nothing is read. The
    ''' read sets rc but does not call StatusInfo, so the status strip is not updated by polling.
    ''' </summary>
    Private Sub Timer()
        'Depending on the event of the listbox, the timer interval is selected from the selection to turn
        'the red data rectangle to green depending on LD status
        Select Case cmbTime.SelectedIndex
            Case 0
                ' Writing Interval and Enabled on every poll means a new cmbTime choice takes
                ' effect from the next tick onward.
                aTimer.Interval = 5000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                ' Hex gives digits without padding (5 → "5"), and the characters at indexes 5, 6
                ' and 7 of the binary string from CONVHEXTOBIN are tested below, so that string
                ' must be at least eight characters long or the indexing throws.
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                ' Index 6 drives the SD rectangle; Val turns the character '1' into 1, and any
                ' other character leaves the rectangle red.
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                ' Index 7, the last of the eight characters, drives the REF rectangle.
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If

            ' Same read and colouring as case 0, with a 10-second period.
            Case 1
                aTimer.Interval = 10000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If

            ' Same read and colouring as case 0, with a 15-second period.
            Case 2
                aTimer.Interval = 15000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If
            ' Same read and colouring as case 0, with a 20-second period.
            Case 3
                aTimer.Interval = 20000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If
            ' Same read and colouring as case 0, with a 25-second period.
            Case 4
                aTimer.Interval = 25000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If
            ' Same read and colouring as case 0, with a 30-second period.
            Case 5
                aTimer.Interval = 30000
                aTimer.Enabled = True
                rc = ReadFromDevice(&H2F8, 1, data, 0, 110)
                Dim BinAry As Char() = CONVHEXTOBIN(Hex(data)).ToCharArray()
                'Assign value to Rectangles depending on LD value
                If Val(BinAry(5)) = 1 Then
                    'Flag High / Cable connected
                    rec_GEN.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_GEN.FillColor = Color.Red
                End If
                If Val(BinAry(6)) = 1 Then
                    'Flag High / Cable connected
                    rec_SD.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_SD.FillColor = Color.Red
                End If
                If Val(BinAry(7)) = 1 Then
                    'Flag High / Cable connected
                    rec_REF.FillColor = Color.Green
                Else
                    'Flag Low / Cable Not Connected
                    rec_REF.FillColor = Color.Red
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Polls the device status on each tick while Auto Update Device Status is checked.
    ''' </summary>
    Private Sub aTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aTimer.Tick
        ' While the box is unchecked the timer keeps firing but skips the read; since Timer itself
        ' re-arms the timer, unchecking does not stop the ticks.
        If chkAutoUpdate.Checked Then Timer()
    End Sub


    ''' <summary>
    ''' The parameter data shadows the form field of the same name. StatusInfo reads the field, so
    ''' the byte passed here is copied into it for label 5.
    ''' </summary>
    Private Sub Write(ByVal Register As Byte, ByVal data As Byte)
        ' rc must be set before StatusInfo runs, because StatusInfo reports the current rc rather
        ' than a passed-in value.
        rc = WriteToDevice(&H2F8, Register, data, 0, 110)
        Me.data = data
        StatusInfo(Register)
    End Sub

    ''' <summary>
    ''' Like every radio handler below, this only changes one bit in the register image; the device
    ''' register is not written by this handler.
    ''' </summary>
    Private Sub rd_GenLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_GenLock.Click
        ' Bit 6 of register 00 is 1 for GenLock and 0 for FreeRun1.
        mdata.dReg00(6) = 1
    End Sub


    Private Sub rd_FreeRun1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_FreeRun1.Click
        mdata.dReg00(6) = 0
    End Sub

    Private Sub rd_RefA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_RefA.Click
        ' Bit 4 of register 00: RefA = 0, RefB = 1.
        mdata.dReg00(4) = 0
    End Sub

    Private Sub rd_RefB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_RefB.Click
        mdata.dReg00(4) = 1
    End Sub

    Private Sub rd_FreeRun2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_FreeRun2.Click
        ' Bit 3 of register 00: FreeRun2 = 0, ShortFly = 1.
        mdata.dReg00(3) = 0
    End Sub

    Private Sub rd_ShortFly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_ShortFly.Click
        mdata.dReg00(3) = 1
    End Sub

    Private Sub rd_HSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_HSync.Click
        ' Bit 4 of register 02: HSync = 0, 27Clock = 1.
        mdata.dReg02(4) = 0
    End Sub

    Private Sub rd_27Clock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_27Clock.Click
        mdata.dReg02(4) = 1
    End Sub

    Private Sub rd_Enabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Enabled.Click
        ' Bit 4 of register 08: Enabled = 0, Disabled = 1.
        mdata.dReg08(4) = 0
    End Sub

    Private Sub rd_Disabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Disabled.Click
        mdata.dReg08(4) = 1
    End Sub

    ''' <summary>
    ''' These four handlers together select bits 3..2 of register 08: 7425 = 00, 7425A = 01, 148 =
    ''' 10, 148A = 11. Both bits are written each time, so the previous choice is fully replaced.
    ''' </summary>
    Private Sub rd_7425_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_7425.Click
        mdata.dReg08(3) = 0
        mdata.dReg08(2) = 0
    End Sub

    Private Sub rd_7425A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_7425A.Click
        mdata.dReg08(3) = 0
        mdata.dReg08(2) = 1
    End Sub

    Private Sub rd_148_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_148.Click
        mdata.dReg08(3) = 1
        mdata.dReg08(2) = 0
    End Sub

    ''' <summary>
    ''' Example: with the default low bits 0,0,1,0,0, choosing 148A makes bits 3..0 read 1,1,0,0, so
    ''' the low nibble packs to C.
    ''' </summary>
    Private Sub rd_148A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_148A.Click
        mdata.dReg08(3) = 1
        mdata.dReg08(2) = 1
    End Sub

    Private Sub rd_Enabled2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Enabled2.Click
        ' Bit 1 of register 08: Enabled2 = 0, Disabled2 = 1.
        mdata.dReg08(1) = 0
    End Sub

    Private Sub rd_Disabled2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Disabled2.Click
        mdata.dReg08(1) = 1
    End Sub

    Private Sub rd_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_27.Click
        ' Bit 0 of register 08: 27 = 0, 675 = 1.
        mdata.dReg08(0) = 0
    End Sub

    Private Sub rd_675_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_675.Click
        mdata.dReg08(0) = 1
    End Sub
    Private Sub rd_SDClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_SDClock.Click
        ' Bit 5 of register 0C: SDClock = 0, HDClock = 1.
        mdata.dReg0C(5) = 0
    End Sub

    Private Sub rd_HDClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_HDClock.Click
        mdata.dReg0C(5) = 1
    End Sub

    Private Sub rd_Gen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Gen.Click
        ' Bit 7 of register 00: Gen = 0, I2C = 1; the default of 1 matches I2C.
        mdata.dReg00(7) = 0
    End Sub

    Private Sub rd_I2C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_I2C.Click
        mdata.dReg00(7) = 1
    End Sub

    Private Sub rd_Ref_Sel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Ref_Sel.Click
        ' Bit 5 of register 00: Ref_Sel = 0, I2CRef = 1; the default of 1 matches I2CRef.
        mdata.dReg00(5) = 0
    End Sub

    Private Sub rd_I2CRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_I2CRef.Click
        mdata.dReg00(5) = 1
    End Sub

    Private Sub rd_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Init.Click
        ' Bit 5 of register 02: Init = 1, Ref_IP = 0. Defaults does not set this bit, so it holds
        ' whatever value mdata started with until one of these is clicked.
        mdata.dReg02(5) = 1
    End Sub

    Private Sub rd_Ref_IP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Ref_IP.Click
        mdata.dReg02(5) = 0
    End Sub



    Private Sub rd_EN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_EN.Click
        ' Bit 5 of register 08: EN = 0, DIS = 1; Defaults does not set this bit either.
        mdata.dReg08(5) = 0
    End Sub

    Private Sub rd_DIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_DIS.Click
        mdata.dReg08(5) = 1
    End Sub
End Class
