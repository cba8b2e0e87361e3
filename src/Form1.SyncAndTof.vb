' Keeps a set of 0/1 flags for two registers and sends them on request. Each toggle button flips
' its caption between "0" and "1", then copies that caption into one element of mdata.dReg0A or
' mdata.dReg02. Nothing goes out until btnTOF_Click, which converts mdata.dReg0A and mdata.dReg1C
' with BinaryToHex and passes them to Write at addresses &HA and &H1C. The dReg02 flags set here
' are not among the values that handler sends.
Partial Public Class Form1

    Friend WithEvents btnPulse As System.Windows.Forms.Button
    Friend WithEvents btnVSyncB As System.Windows.Forms.Button
    Friend WithEvents btnVSyncA As System.Windows.Forms.Button
    Friend WithEvents btnHSyncA As System.Windows.Forms.Button
    Friend WithEvents btnHSync As System.Windows.Forms.Button
    Friend WithEvents btnDisTOF As System.Windows.Forms.Button
    Friend WithEvents btnInit As System.Windows.Forms.Button

    Private Sub btnPulse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPulse.Click
        ' The late-bound compare treats the caption as a number, so "0" becomes "1" and any other
        ' numeric caption, such as "1", becomes "0".
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        ' Val reads the caption just set, so element 6 always matches what the button shows.
        mdata.dReg0A(6) = CInt(Val(btnPulse.Text))

    End Sub

    Private Sub btnHSyncA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHSyncA.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If

        ' The four sync buttons each own one element of dReg02: HSyncA 3, VSyncA 2, HSync 1,
        ' VSyncB 0.
        mdata.dReg02(3) = CInt(Val(btnHSyncA.Text))
    End Sub

    Private Sub btnVSyncA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSyncA.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        mdata.dReg02(2) = CInt(Val(btnVSyncA.Text))

    End Sub

    Private Sub btnVSyncB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSyncB.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        mdata.dReg02(0) = CInt(Val(btnVSyncB.Text))

    End Sub

    Private Sub btnHSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHSync.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        mdata.dReg02(1) = CInt(Val(btnHSync.Text))
    End Sub

    Private Sub btnTOF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTOF.Click, BtnTOFToolStripMenuItem.Click

        ' Register &HA is sent before &H1C, each as the hex form of its whole flag array.
        Call Write(&HA, BinaryToHex(mdata.dReg0A))
        Call Write(&H1C, BinaryToHex(mdata.dReg1C))


    End Sub
    Private Sub btnDisTOF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisTOF.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        ' Element 7 of dReg0A belongs to this button, next to Pulse at 6 and Init at 5.
        mdata.dReg0A(7) = CInt(Val(btnDisTOF.Text))


    End Sub

    Private Sub btnInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInit.Click
        If (sender.Text = 0) Then
            sender.text = 1
        Else
            sender.text = 0
        End If
        mdata.dReg0A(5) = CInt(Val(btnInit.Text))

    End Sub

End Class
