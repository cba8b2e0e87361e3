Partial Public Class Form1

    Friend WithEvents cmbInputVideo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputVideo As System.Windows.Forms.ComboBox
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView

    Dim inputRateClass As Integer
    Dim outputRateClass As Integer
    Private Sub cmbInputVideo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInputVideo.SelectedIndexChanged
        ' Case numbers follow the order of the items in cmbInputVideo. Inserting or removing an
        ' item shifts every case after it, along with the checks for 23 and 24 below and in
        ' cmbOutputVideo_SelectedIndexChanged.
        Select Case cmbInputVideo.SelectedIndex
            Case 0  'NTSC/525I
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1716
                txt_InputLines.Text = 525
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 3
            Case 1  'PAL/625I
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1728
                txt_InputLines.Text = 625
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 2

            Case 2  '525P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 858
                txt_InputLines.Text = 525
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 6

            Case 3  '625P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 864
                txt_InputLines.Text = 625
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 5

            Case 4  '1280x720/60/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 600
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 7

            Case 5  '1280x720/59.94/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                ' Cases 5, 8, 13, 16 and 19 (the 59.94 and 29.97 Hz inputs) use a divide of 2 with
                ' a feedback that is a multiple of 1001: 3003, 6006, 4004, 2002, 4004. The
                ' integer-rate inputs beside them use a divide of 1.
                txt_Divide.Text = 2
                txt_Feedback.Text = 3003
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 6

            Case 6  '1280x720/50/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 720
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 5

            Case 7  '1280x720/30/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1200
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 4

            Case 8  '1280x720/29.97/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 2
                txt_Feedback.Text = 6006
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 3

            Case 9  '1280x720/25/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1440
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 2

            Case 10  '1280x720/24/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1500
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 1

            Case 11  '1280x720/23.98/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 0
                txt_Feedback.Text = 3003
                txt_InputLines.Text = 750
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 0

            Case 12  '1920x1080/60/I
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 800
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 4

            Case 13  '1920x1080/59.94/I
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 2
                txt_Feedback.Text = 4004
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 3

            Case 14  '1920x1080/50/I
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 960
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 2

            Case 15  '1920x1080/60/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 400
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 7

            Case 16  '1920x1080/59.94/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 2
                txt_Feedback.Text = 2002
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 6

            Case 17  '1920x1080/50/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 480
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 5

            Case 18  '1920x1080/30/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 800
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 4

            Case 19  '1920x1080/29.97/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 2
                txt_Feedback.Text = 4004
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 3

            Case 20  '1920x1080/25/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 960
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 2

            Case 21  '1920x1080/24/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1000
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 1

            Case 22  '1920x1080/23.98/P
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 1
                txt_Feedback.Text = 1001
                txt_InputLines.Text = 1125
                mdata.dReg1C(5) = 0
                'set pll mode
                inputRateClass = 0
            ' Cases 23 and 24 set neither inputRateClass nor mdata.dReg1C(5), so both keep whatever
            ' the previous selection left. Case 23 is the only one that sets dReg02(4) to 1, paired
            ' with rd_27Clock. Every other case pairs rd_HSync with 0.
            Case 23  '27MHz clock
                rd_27Clock.Checked = True
                mdata.dReg02(4) = 1
                txt_Divide.Text = 1
                txt_Feedback.Text = 1
                txt_InputLines.Text = 4000
                txt_CountReset.Text = 270
                MsgBox("For 27MHz or 48KHz clock input, set Enable TOF Reset = 0 and click WRITE", MsgBoxStyle.Critical, Text)
            Case 24  '48kHz audio clock
                rd_HSync.Checked = True
                mdata.dReg02(4) = 0
                txt_Divide.Text = 0
                txt_Feedback.Text = 1125
                txt_InputLines.Text = 1920
                txt_CountReset.Text = 1
                MsgBox("For 27MHz or 48KHz clock input, set Enable TOF Reset = 0 and click WRITE", MsgBoxStyle.Critical, Text)

        End Select

        ' Placed after the Select so it runs with the text boxes already holding the new format's
        ' values.
        update_countReset()
        ' Cases 23 and 24 already set txt_CountReset inside the Select, but update_countReset runs
        ' after that, so the value is set again here. Setting cmbOutputVideo.SelectedIndex raises
        ' its SelectedIndexChanged handler when the index actually changes. That handler calls
        ' update_countReset again and then reapplies 270 or 1 itself.
        If cmbInputVideo.SelectedIndex = 23 Then
            txt_CountReset.Text = 270
            cmbOutputVideo.SelectedIndex = 1
        End If

        If cmbInputVideo.SelectedIndex = 24 Then
            txt_CountReset.Text = 1
            cmbOutputVideo.SelectedIndex = 1
        End If
    End Sub

    Private Sub cmbOutputVideo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputVideo.SelectedIndexChanged
        ' Case numbers follow the order of the items in cmbOutputVideo. Input cases 23 and 24
        ' select item 1 here.
        Select Case cmbOutputVideo.SelectedIndex
            Case 0  'NTSC/525I
                ' Every case keeps the package radio button and dReg08 elements 3 and 2 in step.
                ' rd_7425 goes with 0,0, rd_7425A with 0,1, rd_148 with 1,0 and rd_148A with 1,1.
                rd_7425A.Checked = True 'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                ' rd_SDClock always goes with dReg0C(5) = 0, and rd_HDClock with 1.
                rd_SDClock.Checked = True                 'set SD type clock
                mdata.dReg0C(5) = 0
                txt_Pixel.Text = 1716
                txt_Lines.Text = 525
                ' outputRateClass, like inputRateClass, takes values 0 to 7 and is shared by several
                ' formats, for example 3 for NTSC/525I, 1280x720/29.97/P, 1920x1080/59.94/I and
                ' 1920x1080/29.97/P.
                outputRateClass = 3
            Case 1  'PAL/625I
                rd_7425.Checked = True 'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_SDClock.Checked = True                 'set SD type clock
                mdata.dReg0C(5) = 0
                txt_Pixel.Text = 1728
                txt_Lines.Text = 625
                outputRateClass = 2
            Case 2  '525P
                rd_7425A.Checked = True  'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_SDClock.Checked = True                 'set SD type clock
                mdata.dReg0C(5) = 0
                txt_Pixel.Text = 858
                txt_Lines.Text = 525
                outputRateClass = 6
            Case 3  '625P
                rd_7425.Checked = True   'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_SDClock.Checked = True                 'set SD type clock
                mdata.dReg0C(5) = 0
                txt_Pixel.Text = 864
                txt_Lines.Text = 625
                outputRateClass = 5
            Case 4  '1280x720/60/P
                rd_7425.Checked = True    'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 1650
                txt_Lines.Text = 750
                outputRateClass = 7
            Case 5  '1280x720/59.94/P
                rd_7425A.Checked = True   'LQFP(V)- 548-00072-42
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 1650
                txt_Lines.Text = 750
                outputRateClass = 6
            Case 6  '1280x720/50/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 1980
                txt_Lines.Text = 750
                outputRateClass = 5
            Case 7  '1280x720/30/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 3300
                txt_Lines.Text = 750
                outputRateClass = 4
            Case 8  '1280x720/29.97/P
                rd_7425A.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 3300
                txt_Lines.Text = 750
                outputRateClass = 3
            Case 9  '1280x720/25/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 3960
                txt_Lines.Text = 750
                outputRateClass = 2
            Case 10  '1280x720/24/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 4125
                txt_Lines.Text = 750
                outputRateClass = 1
            Case 11  '1280x720/23.98/P
                rd_7425A.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 4125
                txt_Lines.Text = 750
                outputRateClass = 0
            Case 12  '1920x1080/60/I
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 4
            Case 13  '1920x1080/59.94/I
                rd_7425A.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 3
            Case 14  '1920x1080/50/I
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2640
                txt_Lines.Text = 1125
                outputRateClass = 2
            Case 15  '1920x1080/60/P
                rd_148.Checked = True
                mdata.dReg08(3) = 1                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 7
            Case 16  '1920x1080/59.94/P
                rd_148A.Checked = True
                mdata.dReg08(3) = 1                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 6
            Case 17  '1920x1080/50/P
                rd_148.Checked = True
                mdata.dReg08(3) = 1                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2640
                txt_Lines.Text = 1125
                outputRateClass = 5
            Case 18  '1920x1080/30/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 4
            Case 19  '1920x1080/29.97/P
                rd_7425A.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2200
                txt_Lines.Text = 1125
                outputRateClass = 3
            Case 20  '1920x1080/25/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2640
                txt_Lines.Text = 1125
                outputRateClass = 2
            Case 21  '1920x1080/24/P
                rd_7425.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 0
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2750
                txt_Lines.Text = 1125
                outputRateClass = 1
            Case 22  '1920x1080/23.98/P
                rd_7425A.Checked = True
                mdata.dReg08(3) = 0                        'set LLFP type
                mdata.dReg08(2) = 1
                rd_27.Checked = True                       'set to 13.5MHz
                mdata.dReg08(0) = 0
                rd_HDClock.Checked = True                 'set HD type clock
                mdata.dReg0C(5) = 1
                txt_Pixel.Text = 2750
                txt_Lines.Text = 1125
                outputRateClass = 0
        End Select

        update_countReset()
        ' These checks keep the count reset for inputs 23 and 24 when only the output format
        ' changes, since the update_countReset call just above would otherwise replace it.
        If cmbInputVideo.SelectedIndex = 23 Then
            txt_CountReset.Text = 270
        End If

        If cmbInputVideo.SelectedIndex = 24 Then
            txt_CountReset.Text = 1
        End If

    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "TXT files (*.txt)|*.txt|All files (*.*)|*.*"  ' Format filters
        dlg.DefaultExt = ".txt"
        ' With DefaultExt set, AddExtension appends .txt when the typed name has no extension.
        dlg.AddExtension = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CreateFile(dlg.FileName)
        End If
    End Sub

    Private Sub CreateFile(ByVal filename As String)

        ' False makes the writer replace an existing file instead of appending to it.
        Dim writer As New IO.StreamWriter(filename, False)

        ' Row count is fixed at 33 to match the grid's register rows, and OpenFile fills rows in
        ' the same order.
        For row As Integer = 0 To 32
            ' The trailing comma on each line is what lets OpenFile split the file on commas alone
            ' into hex/binary pairs. Rows 0 to 32 are written, so the grid needs at least 33 rows
            ' with a value in both columns.
            writer.WriteLine(DataGrid.Item(1, row).Value.ToString + "," + DataGrid.Item(2, row).Value.ToString + ",")
        Next
        writer.Close()

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Dim dlg As New OpenFileDialog
        dlg.DefaultExt = ".txt"
        dlg.Filter = "TXT files (*.txt)|*.txt|All files (*.*)|*.*"


        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            OpenFile(dlg.FileName)

        End If
    End Sub

    Private Sub OpenFile(ByVal filename As String)
        Dim reader As New System.IO.StreamReader(filename)
        Dim str As String
        str = reader.ReadToEnd()
        reader.Close()

        Dim result() As String = str.Split(New Char() {","c})

        Dim counter As Integer = 0

        ' Each line written by CreateFile is "hex,bin," so splitting the whole text on commas
        ' gives hex, bin, newline+hex, bin, and so on, ending with a piece that holds only the
        ' last line break. The index += 1 inside the body makes each pass consume two pieces. The
        ' bound Length - 2 keeps index + 1 in range and drops that final piece. For 33 saved lines
        ' the split gives 67 pieces, paired (0,1) through (64,65), which fill rows 0 to 32.
        For index As Integer = 0 To result.Length - 2
            Application.DoEvents()
            ' Trim removes the line break left in front of every hex piece after the first. The
            ' binary piece follows a comma directly and needs no trimming.
            DataGrid.Item(1, counter).Value = result(index).Trim
            DataGrid.Item(2, counter).Value = result(index + 1)
            index += 1
            counter += 1
        Next

        ' Cell values assigned from code do not go through cell editing, so CellEndEdit never runs
        ' here. rData is brought in line with the grid in one call after all rows are filled.
        Update_rData()

    End Sub

    Private Sub DataGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid.CellEndEdit
        ' Column 1 holds the hex form and column 2 the binary form of the same register. Editing
        ' either one rewrites the other, and the bits are then taken from column 2.
        If e.ColumnIndex = 1 Then
            Try
                DataGrid.Item(2, e.RowIndex).Value = CONVHEXTOBIN(DataGrid.CurrentCell.Value.ToString)
            Catch ex As Exception
                MessageBox.Show("Please Enter the correct value and format", "LMH1982", MessageBoxButtons.OK)
                ' Leaving here on a failed conversion skips the bit update below, so the row's
                ' rData bits keep their last accepted value.
                Exit Sub
            End Try
        End If

        If e.ColumnIndex = 2 Then

            Try
                DataGrid.Item(1, e.RowIndex).Value = Hex(BinaryStringToHex(DataGrid.CurrentCell.Value.ToString))
            Catch ex As Exception
                MessageBox.Show("Please Enter the correct value and format", "LMH1982", MessageBoxButtons.OK)
                DataGrid.CurrentCell.Selected = True
                Exit Sub
            End Try
        End If
        ' The grid row number is used directly as the rData index, so rData needs one element per
        ' grid row.
        Try
            ' Column 2 is read most significant bit first: character 0 is bit7 and character 7 is
            ' bit0, so "10000001" sets bit7 and bit0. Only the first eight characters are read. A
            ' value shorter than eight characters throws inside Chars and ends in the message
            ' below.
            rData(e.RowIndex).bit0 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(7))
            rData(e.RowIndex).bit1 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(6))
            rData(e.RowIndex).bit2 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(5))
            rData(e.RowIndex).bit3 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(4))
            rData(e.RowIndex).bit4 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(3))
            rData(e.RowIndex).bit5 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(2))
            rData(e.RowIndex).bit6 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(1))
            rData(e.RowIndex).bit7 = Val(DataGrid.Item(2, e.RowIndex).Value.ToString.Chars(0))
        Catch ex As Exception
            MessageBox.Show("Please Enter the correct value and format", "LMH1982", MessageBoxButtons.OK)
            DataGrid.CurrentCell.Selected = True
        End Try
    End Sub
End Class
