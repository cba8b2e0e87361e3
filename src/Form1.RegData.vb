' Parses each register's bit string from the grid into the rData array, and sets shortcut-key
' tooltips on three buttons as the mouse enters them. Update_rData reads column 2 of rows 0
' through 32 and calls UpdateGUI after each row.
Partial Public Class Form1

    Friend WithEvents btnReadAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip

    Public Structure RegData
        Dim bit0 As Integer
        Dim bit1 As Integer
        Dim bit2 As Integer
        Dim bit3 As Integer
        Dim bit4 As Integer
        Dim bit5 As Integer
        Dim bit6 As Integer
        Dim bit7 As Integer
    End Structure

    Private Sub Update_rData()
        ' The bounds are inclusive, so this covers 33 registers, and both the grid and rData need
        ' at least 33 entries.
        For currentRegister = 0 To 32
            Dim t() As Char = Me.DataGrid.Item(2, currentRegister).Value.ToString.ToCharArray
            ' The text is read most significant bit first and needs at least eight characters: for
            ' "10000001", t(7) gives bit0 = 1 and t(0) gives bit7 = 1.
            rData(currentRegister).bit0 = Val(t.GetValue(7))
            rData(currentRegister).bit1 = Val(t.GetValue(6))
            rData(currentRegister).bit2 = Val(t.GetValue(5))
            rData(currentRegister).bit3 = Val(t.GetValue(4))
            rData(currentRegister).bit4 = Val(t.GetValue(3))
            rData(currentRegister).bit5 = Val(t.GetValue(2))
            rData(currentRegister).bit6 = Val(t.GetValue(1))
            rData(currentRegister).bit7 = Val(t.GetValue(0))
            UpdateGUI()
        Next
    End Sub

    Private Sub btnWriteAll_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteAll.MouseEnter
        ToolTip1.SetToolTip(btnWriteAll, "CTRL + W")
    End Sub

    Private Sub btnReadAll_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReadAll.MouseEnter
        ToolTip2.SetToolTip(btnReadAll, "CTRL + R")
    End Sub

    Private Sub btnTOF_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTOF.MouseEnter
        ToolTip3.SetToolTip(btnTOF, "CTRL + T")
    End Sub

End Class
