''' <summary>
''' Holds eight-bit values as arrays of single bits, fills them from fixed tables chosen by an input
''' video code and an output clock mode, and turns the selected one into a Byte. Each array has
''' indices 0 to 7 with one Integer per bit, and BinaryToHex reads index 0 as the least significant
''' bit. Each DefaultRegNN method writes its own array and then points the shared dReg field at it.
''' BinaryToHex therefore converts the array chosen by the most recent DefaultRegNN call on this
''' instance. Callers must call a DefaultRegNN method before BinaryToHex; until then dReg holds
''' eight zeros and converts to 0.
''' </summary>
Public Class Data

#Region "Declare Variables# 23/11/2016"


    ''' <summary>
    ''' Each of these fields is an eight-element array, with upper bound 7, that holds one bit per
    ''' element as 0 or 1. BinaryToHex relies on every element being exactly 0 or 1.
    ''' </summary>
    Public dReg00(7) As Integer
    Public dReg01(7) As Integer
    Public dReg02(7) As Integer
    Public dReg03(7) As Integer
    Public dReg04(7) As Integer
    Public dReg05(7) As Integer
    Public dReg06(7) As Integer
    Public dReg07(7) As Integer
    Public dReg08(7) As Integer
    Public dReg09(7) As Integer
    Public dReg0A(7) As Integer
    Public dReg0B(7) As Integer
    Public dReg0C(7) As Integer
    Public dReg0D(7) As Integer
    Public dReg0E(7) As Integer
    Public dReg0F(7) As Integer
    Public dReg10(7) As Integer
    Public dReg11(7) As Integer
    Public dReg12(7) As Integer
    Public dReg13(7) As Integer
    Public dReg14(7) As Integer
    Public dReg15(7) As Integer
    Public dReg16(7) As Integer
    Public dReg17(7) As Integer
    Public dReg18(7) As Integer
    Public dReg19(7) As Integer
    Public dReg1A(7) As Integer
    Public dReg1B(7) As Integer
    Public dReg1C(7) As Integer
    Public dReg1D(7) As Integer
    Public dReg1E(7) As Integer
    Public dReg1F(7) As Integer
    ''' <summary>
    ''' After any DefaultRegNN call, dReg has no bits of its own. It is reassigned to refer to that
    ''' method's array, so it acts as a pointer to the current value for BinaryToHex.
    ''' </summary>
    Public dReg(7) As Integer


#End Region

#Region "Regster# 25/11/2016"

    ''' <summary>
    ''' The result depends only on OutputClocks. A value of 0 gives bits 0 to 7 of 1,0,1,1,1,1,1,0,
    ''' which BinaryToHex reads as high nibble 0111 and low nibble 1101, so &amp;H7D. Any other
    ''' value, not just 1, gives 0,1,1,0,0,1,0,0, which is &amp;H26.
    ''' </summary>
    Public Sub DefaultReg00(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)
        If OutputClocks = 0 Then 'Single clock
            dReg00(0) = 1
            dReg00(1) = 0
            dReg00(2) = 1
            dReg00(3) = 1
            dReg00(4) = 1
            dReg00(5) = 1
            dReg00(6) = 1
            dReg00(7) = 0
        Else 'Dual clock
            dReg00(0) = 0
            dReg00(1) = 1
            dReg00(2) = 1
            dReg00(3) = 0
            dReg00(4) = 0
            dReg00(5) = 1
            dReg00(6) = 0
            dReg00(7) = 0
        End If
        ' Array assignment copies the reference, not the elements, so dReg and dReg00 are now the
        ' same array. A later write through either name is seen through both.
        dReg = dReg00
    End Sub

    ''' <summary>
    ''' The result depends only on InputVideo. Codes 3, 5, 10, 12, 15 and 18 clear bits 0 and 1,
    ''' giving &amp;H7C. Every other code, including values outside any expected range, gives
    ''' &amp;H7F.
    ''' </summary>
    Public Sub DefaultReg01(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)
        If InputVideo = 3 Or InputVideo = 5 Or InputVideo = 10 Or InputVideo = 12 Or InputVideo = 15 Or InputVideo = 18 Then

            dReg01(0) = 0
            dReg01(1) = 0
            dReg01(2) = 1
            dReg01(3) = 1
            dReg01(4) = 1
            dReg01(5) = 1
            dReg01(6) = 1
            dReg01(7) = 0
        Else
            dReg01(0) = 1
            dReg01(1) = 1
            dReg01(2) = 1
            dReg01(3) = 1
            dReg01(4) = 1
            dReg01(5) = 1
            dReg01(6) = 1
            dReg01(7) = 0
        End If
        dReg = dReg01
    End Sub

    ''' <summary>
    ''' This is the constant &amp;H7F whatever the arguments, because bit 7 is the only cleared bit.
    ''' </summary>
    Public Sub DefaultReg02(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)

        dReg02(0) = 1
        dReg02(1) = 1
        dReg02(2) = 1
        dReg02(3) = 1
        dReg02(4) = 1
        dReg02(5) = 1
        dReg02(6) = 1
        dReg02(7) = 0
        dReg = dReg02
    End Sub

    ''' <summary>
    ''' All eight bits are cleared for any arguments, so the value is always zero.
    ''' </summary>
    Public Sub DefaultReg03(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)

        dReg03(0) = 0
        dReg03(1) = 0
        dReg03(2) = 0
        dReg03(3) = 0
        dReg03(4) = 0
        dReg03(5) = 0
        dReg03(6) = 0
        dReg03(7) = 0
        dReg = dReg03
    End Sub
    'LMH1981: If PLL is Auto control, do we need to say that, we are embedded sync or the SD input signals, or ED, or HD, and what is the specific standard.
    Public Sub DefaultReg04(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)
        ' Cases 0 to 21 each write all eight bits. A code outside that range matches no case, so
        ' dReg04 keeps its previous contents, which stay all zeros until a matching call has run.
        ' Example: case 0 writes 0,1,0,0,1,1,0,1 for bits 0 to 7, giving high nibble 1011 and low
        ' nibble 0010, so &HB2.
        Select Case (InputVideo)
            Case 0
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 0
                dReg04(3) = 0
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            ' Several codes share a pattern. Codes 1, 16 and 19 write identical bits, as do 9, 14
            ' and 17, then 3 and 8, then 15 and 18. Editing one case does not change the others
            ' that share its value.
            Case 1
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 2
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 0
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 1
                dReg04(7) = 0
            Case 3
                dReg04(0) = 1
                dReg04(1) = 0
                dReg04(2) = 0
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 4
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 5
                dReg04(0) = 1
                dReg04(1) = 0
                dReg04(2) = 1
                dReg04(3) = 0
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 1
                dReg04(7) = 0
            Case 6
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 0
                dReg04(7) = 1
            Case 7
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 0
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 1
                dReg04(7) = 1

            Case 8
                dReg04(0) = 1
                dReg04(1) = 0
                dReg04(2) = 0
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 9
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 0
                dReg04(7) = 0
            Case 10
                dReg04(0) = 1
                dReg04(1) = 1
                dReg04(2) = 0
                dReg04(3) = 0
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 11
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 0
                dReg04(5) = 0
                dReg04(6) = 0
                dReg04(7) = 1
            Case 12
                dReg04(0) = 0
                dReg04(1) = 0
                dReg04(2) = 0
                dReg04(3) = 0
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 1
                dReg04(7) = 1
            Case 13
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 1
                dReg04(7) = 1
            Case 14
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 0
                dReg04(7) = 0
            Case 15
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 0
                dReg04(3) = 0
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1


                'FOllwoing can not be auto
            Case 16
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 17
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 0
                dReg04(6) = 0
                dReg04(7) = 0
            Case 18
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 0
                dReg04(3) = 0
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 19
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 1
                dReg04(4) = 1
                dReg04(5) = 1
                dReg04(6) = 0
                dReg04(7) = 1
            Case 20
                dReg04(0) = 0
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 0
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 1
                dReg04(7) = 1
            Case 21
                dReg04(0) = 1
                dReg04(1) = 1
                dReg04(2) = 1
                dReg04(3) = 0
                dReg04(4) = 0
                dReg04(5) = 1
                dReg04(6) = 1
                dReg04(7) = 1

        End Select
        ' This line runs even when no case matched, so dReg then points at the unchanged dReg04.
        dReg = dReg04

    End Sub

    ''' <summary>
    ''' Only bits 0 to 3 are ever set here, so the byte is always between &amp;H00 and &amp;H0F. An
    ''' input matching no branch, such as a negative value, leaves dReg05 as it was.
    ''' </summary>
    Public Sub DefaultReg05(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)

        ' The branches are tested in order and the first match wins. Code 17 is taken here before
        ' the last branch is tested, while 18 fails the greater-than-18 test and falls through to
        ' the last branch. This branch gives &H03.
        If InputVideo = 9 Or InputVideo = 14 Or InputVideo = 16 Or InputVideo = 17 Or InputVideo > 18 Then

            dReg05(0) = 1
            dReg05(1) = 1
            dReg05(2) = 0
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 6 Or InputVideo = 7 Then

            dReg05(0) = 1
            dReg05(1) = 0
            dReg05(2) = 1
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 11 Or InputVideo = 13 Then

            dReg05(0) = 1
            dReg05(1) = 0
            dReg05(2) = 0
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 2 Then

            dReg05(0) = 0
            dReg05(1) = 1
            dReg05(2) = 0
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 0 Or InputVideo = 1 Then

            dReg05(0) = 0
            dReg05(1) = 1
            dReg05(2) = 1
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 4 Then

            dReg05(0) = 0
            dReg05(1) = 0
            dReg05(2) = 1
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 5 Or InputVideo = 12 Then

            dReg05(0) = 1
            dReg05(1) = 1
            dReg05(2) = 1
            dReg05(3) = 0
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 3 Or InputVideo = 8 Then

            ' Bit 3 is set with bit 2 cleared, so the low nibble reads 1011 and codes 3 and 8 give
            ' &H0B.
            dReg05(0) = 1
            dReg05(1) = 1
            dReg05(2) = 0
            dReg05(3) = 1
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        ElseIf InputVideo = 10 Or InputVideo = 15 Or InputVideo = 17 Or InputVideo = 18 Then

            ' All four low bits are set, so the codes that reach this branch, 10, 15 and 18, give
            ' &H0F.
            dReg05(0) = 1
            dReg05(1) = 1
            dReg05(2) = 1
            dReg05(3) = 1
            dReg05(4) = 0
            dReg05(5) = 0
            dReg05(6) = 0
            dReg05(7) = 0
        End If
        dReg = dReg05
    End Sub
    ''' <summary>
    ''' As in DefaultReg00, only OutputClocks matters. A value of 0 gives bits 1,0,0,1,0,0,0,0,
    ''' which is &amp;H09. Any other value gives 0,0,0,1,1,1,1,1, which is high nibble 1111 and low
    ''' nibble 1000, so &amp;HF8.
    ''' </summary>
    Public Sub DefaultReg06(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)
        If OutputClocks = 0 Then ' SIngle clock
            dReg06(0) = 1
            dReg06(1) = 0
            dReg06(2) = 0
            dReg06(3) = 1
            dReg06(4) = 0
            dReg06(5) = 0
            dReg06(6) = 0
            dReg06(7) = 0
        Else ' dual clock
            dReg06(0) = 0
            dReg06(1) = 0 ' PLL lock may be problem
            dReg06(2) = 0
            dReg06(3) = 1
            dReg06(4) = 1
            dReg06(5) = 1
            dReg06(6) = 1
            dReg06(7) = 1
        End If
        dReg = dReg06
    End Sub

    ''' <summary>
    ''' All bits are cleared whatever the arguments, so the value is always zero.
    ''' </summary>
    Public Sub DefaultReg07(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)

        dReg07(0) = 0
        dReg07(1) = 0
        dReg07(2) = 0
        dReg07(3) = 0
        dReg07(4) = 0
        dReg07(5) = 0
        dReg07(6) = 0
        dReg07(7) = 0
        dReg = dReg07
    End Sub

    ''' <summary>
    ''' This is the constant &amp;H09, the same byte DefaultReg06 gives for OutputClocks of 0.
    ''' </summary>
    Public Sub DefaultReg08(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)


        dReg08(0) = 1
        dReg08(1) = 0
        dReg08(2) = 0
        dReg08(3) = 1
        dReg08(4) = 0
        dReg08(5) = 0
        dReg08(6) = 0
        dReg08(7) = 0
        dReg = dReg08
    End Sub

    ''' <summary>
    ''' This method builds the value bit by bit rather than from whole tables. Every path writes all
    ''' eight bits, so the result never depends on earlier calls. Bits 0, 1, 2 and 5 are always 0.
    ''' </summary>
    Public Sub DefaultReg09(ByVal InputVideo As Integer, ByVal OutputClocks As Integer)

        dReg09(0) = 0
        dReg09(1) = 0
        dReg09(2) = 0
        ' HD Signals
        If InputVideo = 3 Or InputVideo = 5 Or InputVideo = 8 Or InputVideo = 10 Or InputVideo = 12 Or InputVideo = 15 Or InputVideo = 18 Then
            ' Bit 3 is cleared for codes 3, 5, 8, 10, 12, 15 and 18 and set for every other code.
            ' A code that sets none of bits 4, 6 or 7, such as 0, therefore gives &H08.
            dReg09(3) = 0 'SMPTE video
        Else

            dReg09(3) = 1
        End If

        ' Only code 8 sets bit 4. Because bit 3 is cleared for code 8, its byte is &H10.
        If InputVideo = 8 Then
            dReg09(4) = 1  'Sets adch matching to 4 bit
        Else

            dReg09(4) = 0
        End If
        dReg09(5) = 0

        ' Only code 5 sets bit 6. Because bit 3 is also cleared for code 5, its byte is &H40.
        If InputVideo = 5 Then
            dReg09(6) = 1


        Else

            dReg09(6) = 0

        End If

        ' Bit 7 is set for codes 11, 12 and 13. Code 12 has bit 3 cleared and gives &H80, while 11
        ' and 13 keep bit 3 and give &H88.
        If InputVideo = 11 Or InputVideo = 12 Or InputVideo = 13 Then ' This sets the lock period.
            dReg09(7) = 1

        Else

            dReg09(7) = 0
        End If

        dReg = dReg09

    End Sub
#End Region

#Region "Convert Binary To Hex# 23-11-2016"
    ''' <summary>
    ''' Reads the elements of dReg from index 7 down to 0 as a binary string and splits it into two
    ''' four-character nibbles. Each nibble maps to one hex digit, and "&amp;H" plus the two digits
    ''' is parsed as a Byte. Two hex digits are at most &amp;HFF, which fits in a Byte.
    ''' </summary>
    Function BinaryToHex() As Byte
        'Variables
        Dim strBinary1 As String
        Dim strBinary2 As String

        'Load ByteBase
        strBinary1 = dReg(7).ToString() + dReg(6).ToString() + dReg(5).ToString() + dReg(4).ToString()
        ' Index 3 comes first, so the low nibble has its most significant bit on the left. With
        ' dReg00 in single-clock mode this string is 1101.
        strBinary2 = dReg(3).ToString() + dReg(2).ToString() + dReg(1).ToString() + dReg(0).ToString()
        'Convert Binary To Hex
        Select Case strBinary1
            ' Every element must be 0 or 1. Any other value, such as 2 or -1, makes a string that
            ' matches no case. strBinary1 then keeps its longer text, and CByte below receives it
            ' as it is.
            Case "0000"
                strBinary1 = "0"

            Case "0001"
                strBinary1 = "1"

            Case "0010"
                strBinary1 = "2"

            Case "0011"
                strBinary1 = "3"

            Case "0100"
                strBinary1 = "4"

            Case "0101"
                strBinary1 = "5"

            Case "0110"
                strBinary1 = "6"

            Case "0111"
                strBinary1 = "7"

            Case "1000"
                strBinary1 = "8"

            Case "1001"
                strBinary1 = "9"

            Case "1010"
                strBinary1 = "A"

            Case "1011"
                strBinary1 = "B"

            Case "1100"
                strBinary1 = "C"

            Case "1101"
                strBinary1 = "D"

            Case "1110"
                strBinary1 = "E"

            Case "1111"
                strBinary1 = "F"

        End Select
        'Convert Binary To Hex
        Select Case strBinary2
            ' The low nibble uses the same mapping. The two Select blocks must stay identical,
            ' since a difference would change only one half of the byte.
            Case "0000"
                strBinary2 = "0"

            Case "0001"
                strBinary2 = "1"

            Case "0010"
                strBinary2 = "2"

            Case "0011"
                strBinary2 = "3"

            Case "0100"
                strBinary2 = "4"

            Case "0101"
                strBinary2 = "5"

            Case "0110"
                strBinary2 = "6"

            Case "0111"
                strBinary2 = "7"

            Case "1000"
                strBinary2 = "8"

            Case "1001"
                strBinary2 = "9"

            Case "1010"
                strBinary2 = "A"

            Case "1011"
                strBinary2 = "B"

            Case "1100"
                strBinary2 = "C"

            Case "1101"
                strBinary2 = "D"

            Case "1110"
                strBinary2 = "E"

            Case "1111"
                strBinary2 = "F"

        End Select

        ' Example: digits 7 and D form the string &H7D, which CByte parses as 125.
        Return CByte("&H" & strBinary1 & strBinary2)
    End Function
#End Region

End Class
