Imports System.IO
Imports System.Reflection
Imports LMH1982_New

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of shared/jobs.md, driving Form1 as a user would, against the adapter stand-in.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Show followed by one DoEvents lets the form's startup code and any pending messages run
    ''' before a test reads controls; every test disposes the returned form through its Using block.
    ''' </summary>
    Private Shared Function Open() As Form1
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Chip(ByVal reg As Byte) As Byte
        Dim value As Byte
        Assert.Equal(CByte(0), Module1.ReadFromDevice(760, reg, value, 0, 110))
        Return value
    End Function

    Private Shared Sub SetChip(ByVal reg As Byte, ByVal value As Byte)
        Assert.Equal(CByte(0), Module1.WriteToDevice(760, reg, value, 0, 110))
    End Sub

    ''' <summary>
    ''' Runs action, closing every dialog it opens; returns the dialogs' captions.
    ''' </summary>
    Private Shared Function Dialogs(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        ' The Windows Forms timer ticks through the message loop that a modal dialog runs, so it
        ' can close the dialog while action is still blocked waiting for it.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    ' OpenForms is copied with ToList because closing a form
                                    ' changes the collection mid-loop; only forms with Modal set
                                    ' are recorded and closed, so Form1 itself stays open.
                                    For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If d.Modal Then
                                            captions.Add(d.Text)
                                            d.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even when action throws, so no tick reaches a
            ' later test.
            closer.Dispose()
        End Try
        ' An empty list means action opened no modal form; otherwise captions are in the order the
        ' dialogs were closed.
        Return captions
    End Function

    ''' <summary>
    ''' Keeps the message loop running for the given time so the form's timer-driven code can fire;
    ''' the 10 ms sleep keeps the loop from spinning.
    ''' </summary>
    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Sub CallPrivate(ByVal f As Form1, ByVal name As String, ByVal ParamArray args() As Object)
        ' GetMethod returns Nothing for an unknown name, so a misspelt name ends in a
        ' NullReferenceException rather than a clear message.
        GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    <Fact>
    Public Sub Job01_StartDetectsAdapterAndShowsDefaultsInGrid()
        Using f = Open()
            ' Grid rows are indexed by register number (row 32 is register 20h); column 0 holds
            ' the address, 1 the hex value, 2 the binary value, so row 4 shows B4 as 10110100.
            Assert.Equal("USB Connected", f.ToolStripStatusLabel3.Text)
            Assert.Equal("04h", f.DataGrid.Item(0, 4).Value)
            Assert.Equal("B4", f.DataGrid.Item(1, 4).Value)
            Assert.Equal("10110100", f.DataGrid.Item(2, 4).Value)
            Assert.Equal("A3", f.DataGrid.Item(1, 0).Value)
            Assert.Equal("20h", f.DataGrid.Item(0, 32).Value)
            Assert.Equal("0", f.DataGrid.Item(1, 32).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Job02_ReferenceFormatFillsDividersAndTOFCount()
        Using f = Open()
            ' The output is chosen first, so the count reset checked below is the one derived for
            ' this output and input pair.
            f.cmbOutputVideo.SelectedIndex = 0 ' NTSC/525I
            f.cmbInputVideo.SelectedIndex = 22 ' 1920x1080/23.98/P
            Assert.Equal("1", f.txt_Divide.Text)
            Assert.Equal("1001", f.txt_Feedback.Text)
            Assert.Equal("1125", f.txt_InputLines.Text)
            Assert.True(f.rd_HSync.Checked)
            Assert.Equal("5", f.txt_CountReset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job02_ClockInputShowsMessageAndPicksPAL()
        Using f = Open()
            ' Selecting the clock input must open exactly one dialog captioned with the form's own
            ' title and also switch the output and clock selection.
            Dim shown = Dialogs(Sub() f.cmbInputVideo.SelectedIndex = 23) ' 27MHz clock
            Assert.Equal({f.Text}, shown)
            Assert.Equal(1, f.cmbOutputVideo.SelectedIndex)
            Assert.True(f.rd_27Clock.Checked)
            Assert.Equal("270", f.txt_CountReset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job03_OutputFormatFillsClockAndFrame()
        Using f = Open()
            f.cmbInputVideo.SelectedIndex = 22 ' 1920x1080/23.98/P
            f.cmbOutputVideo.SelectedIndex = 12 ' 1920x1080/60/I: 30 frames/s
            ' Choosing the output after the input sets the clock radio buttons and pixel, line and
            ' count reset fields in one step.
            Assert.True(f.rd_7425.Checked)
            Assert.True(f.rd_HDClock.Checked)
            Assert.Equal("2200", f.txt_Pixel.Text)
            Assert.Equal("1125", f.txt_Lines.Text)
            Assert.Equal("1001", f.txt_CountReset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job04_WriteAllPacksFieldsIntoRegisters()
        Using f = Open()
            f.txt_Feedback.Text = "1000"
            f.txt_CountReset.Text = "5"
            f.btnWriteAll.PerformClick()
            ' Register 0 keeps its default A3, and because count reset 5 fits in register 9,
            ' register 10 stays 0.
            Assert.Equal(CByte(&HA3), Chip(0))
            Assert.Equal(CByte(&HE8), Chip(4)) ' 1000 = 3 * 256 + 232
            Assert.Equal(CByte(3), Chip(5))
            Assert.Equal(CByte(5), Chip(9))
            Assert.Equal(CByte(0), Chip(10))
            Assert.Equal(CByte(&H88), Chip(20))
            Assert.Equal("All ACK,0", f.ToolStripStatusLabel4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job04_BadFieldShowsMessageAndWritesNothing()
        Using f = Open()
            ' Seeding registers 0 and 4 with 55, a value no valid Write All would produce here,
            ' makes any write visible in the final asserts.
            SetChip(0, &H55)
            SetChip(4, &H55)
            f.txt_HSync.Text = "8"
            Assert.Equal({f.Text}, Dialogs(Sub() f.btnWriteAll.PerformClick()))
            ' Each bad field is set right before the next click, so every click fails on exactly
            ' one field and shows exactly one dialog.
            f.txt_HSync.Text = "3"
            f.txt_TOFOffset.Text = "600" ' more than the 525 input lines
            Assert.Equal({f.Text}, Dialogs(Sub() f.btnWriteAll.PerformClick()))
            f.txt_TOFOffset.Text = "0"
            f.txt_Feedback.Text = "" ' not a number
            Assert.Equal({f.Text}, Dialogs(Sub() f.btnWriteAll.PerformClick()))
            Assert.Equal(CByte(&H55), Chip(0))
            Assert.Equal(CByte(&H55), Chip(4))
        End Using
    End Sub

    <Fact>
    Public Sub Job06_ReadOneRegisterShowsHexDecimalBinary()
        Using f = Open()
            SetChip(7, &HA5)
            ' The read fills the results combo with the same byte in three forms and selects the
            ' hex entry.
            f.cmbReg.SelectedIndex = 7
            f.btnRead.PerformClick()
            Assert.Equal("0xA5h", f.CmbReadResults.Text)
            Assert.Equal({"0xA5h", "165d", "10100101b"}, f.CmbReadResults.Items.Cast(Of String))
            ' With no register selected the read is refused with a dialog under the application's
            ' own caption.
            f.cmbReg.SelectedIndex = -1
            Assert.Equal({"LMH1982 I2C Interface"}, Dialogs(Sub() f.btnRead.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub Job07_WriteOneRegister()
        Using f = Open()
            f.cmbReg.SelectedIndex = 21
            f.txt_Write.Text = "200"
            f.btnWrite.PerformClick()
            Assert.Equal(CByte(200), Chip(21))
            ' 300 does not fit in a byte, so the write is refused and register 21 keeps the 200
            ' written before.
            f.txt_Write.Text = "300"
            Assert.Equal({"LMH1982 I2C Interface"}, Dialogs(Sub() f.btnWrite.PerformClick()))
            Assert.Equal(CByte(200), Chip(21))
        End Using
    End Sub

    <Fact>
    Public Sub Job05_ReadAllSetsGUIGridAndLights()
        Using f = Open()
            SetChip(0, &H25) ' pin 6 I2C reference select, H sync error 5
            SetChip(1, &H85) ' lock control 16; GEN and REF locked, SD not
            SetChip(4, &HE8)
            SetChip(5, 3)
            SetChip(9, 7)
            SetChip(10, &H21) ' TOF init, count high bits 1
            f.btnReadAll.PerformClick()
            ' Derived fields: register 0 is 25h, whose bits 2 to 0 are 101 = 5; feedback is 3 *
            ' 256 + E8h (232) = 1000; count reset is 1 * 256 + 7 = 263, its high bit taken from
            ' register 10.
            Assert.Equal("5", f.txt_HSync.Text)
            Assert.True(f.rd_I2CRef.Checked)
            Assert.Equal("16", f.txt_Lock.Text)
            Assert.Equal("1000", f.txt_Feedback.Text)
            Assert.Equal("263", f.txt_CountReset.Text)
            Assert.Equal("1", f.btnInit.Text)
            Assert.Equal(Color.Green, f.rec_GEN.FillColor)
            Assert.Equal(Color.Red, f.rec_SD.FillColor)
            Assert.Equal(Color.Green, f.rec_REF.FillColor)
            ' Read All also rewrites the grid, so row 1 takes 85 and row 4 shows E8 in binary.
            Assert.Equal("85", f.DataGrid.Item(1, 1).Value)
            Assert.Equal("11101000", f.DataGrid.Item(2, 4).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Job08_BitControlsReachChipWithNextWriteAll()
        Using f = Open()
            ' These clicks change only form state here; the chip is read only after Write All,
            ' which must carry all three settings.
            f.rd_DIS.PerformClick()
            f.rd_Init.PerformClick()
            f.btnVSyncA.PerformClick()
            Assert.Equal("1", f.btnVSyncA.Text)
            f.btnWriteAll.PerformClick()
            Assert.Equal(CByte(&H24), Chip(8)) ' TOF output disabled (bit 5) beside the defaults
            Assert.Equal(CByte(&H24), Chip(2)) ' TOF init on pin 6 (bit 5), V sync A (bit 2)
        End Using
    End Sub

    <Fact>
    Public Sub Job09_TOFWriteAfterReadAllKeepsCountBits()
        Using f = Open()
            ' Register 10 starts with count bit 0 and TOF init bit 5 set, and register 1C with
            ' every bit set.
            SetChip(10, &H21)
            SetChip(&H1C, &HFF)
            f.btnReadAll.PerformClick()
            f.btnDisTOF.PerformClick()
            f.btnTOF.PerformClick()
            ' From 21h to A1h: bit 0 from Read All is kept, bit 5 is cleared and bit 7 is set;
            ' register 1C is cleared.
            Assert.Equal(CByte(&HA1), Chip(10))
            Assert.Equal(CByte(0), Chip(&H1C))
        End Using
    End Sub

    <Fact>
    Public Sub Job10_ChargePumpChangeIsWrittenAtOnce()
        Using f = Open()
            ' No Write All is clicked, so each numeric change must write its register immediately.
            f.numICP1.Value = 20
            Assert.Equal(CByte(&H94), Chip(19)) ' bit 7 kept, 10100 in bits 4 to 0
            f.numICP2.Value = 5
            f.numICP3.Value = 2
            ' ICP2 and ICP3 share register 20: 5 lands in the high nibble and 2 in the low nibble,
            ' giving 52h.
            Assert.Equal(CByte(&H52), Chip(20))
            f.numICP4.Value = 3
            Assert.Equal(CByte(3), Chip(6))
        End Using
    End Sub

    <Fact>
    Public Sub Job11_StatusPollFollowsRegister1OnlyWhileChecked()
        Using f = Open()
            SetChip(1, &H5) ' GEN and REF locked, SD not
            ' Register 1 is 5 but auto update is off, so after 400 ms the GEN light must still be
            ' red.
            f.cmbTime.SelectedIndex = 0
            Pump(400)
            Assert.Equal(Color.Red, f.rec_GEN.FillColor)
            f.chkAutoUpdate.Checked = True
            Pump(1000)
            ' The lights change within the 1000 ms pump although aTimer's interval is 5000, so
            ' checking the box has to trigger an update before the first full interval.
            Assert.Equal(Color.Green, f.rec_GEN.FillColor)
            Assert.Equal(Color.Red, f.rec_SD.FillColor)
            Assert.Equal(Color.Green, f.rec_REF.FillColor)
            Assert.Equal(5000, f.aTimer.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub Job15_Register05DefaultForInput18IsThatOfInput15()
        Dim d As New Data()
        ' The second call must override the bits set by the first, so the packed register equals
        ' the value expected for input 15, F.
        d.DefaultReg05(4, 0)
        d.DefaultReg05(18, 0)
        Assert.Equal(CByte(&HF), d.BinaryToHex())
    End Sub

    <Fact>
    Public Sub Job12And13_SavedSetupLoadsBackIntoGridAndGUI()
        ' The temporary file is deleted in Finally even when an assertion fails.
        Dim path As String = System.IO.Path.GetTempFileName()
        Try
            Using f = Open()
                ' The hex and binary cells are edited together so the two columns agree for rows 4
                ' and 5.
                f.DataGrid.Item(1, 4).Value = "E8"
                f.DataGrid.Item(2, 4).Value = "11101000"
                f.DataGrid.Item(1, 5).Value = "3"
                f.DataGrid.Item(2, 5).Value = "00000011"
                CallPrivate(f, "CreateFile", path)
            End Using
            Dim lines = File.ReadAllLines(path)
            Assert.Equal(33, lines.Length)
            Assert.Equal("E8,11101000,", lines(4))
            Using f = Open()
                ' A fresh form starts from defaults, so the values checked here can only come from
                ' the file: feedback 1000 from rows 4 and 5, and H sync 3 from row 0.
                CallPrivate(f, "OpenFile", path)
                Assert.Equal("E8", f.DataGrid.Item(1, 4).Value)
                Assert.Equal("00000011", f.DataGrid.Item(2, 5).Value)
                Assert.Equal("1000", f.txt_Feedback.Text)
                Assert.Equal("3", f.txt_HSync.Text) ' register 0 A3: bits 2 to 0
            End Using
        Finally
            File.Delete(path)
        End Try
    End Sub

End Class
