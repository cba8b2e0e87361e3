Partial Class Form1

    Friend WithEvents numICP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numICP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numICP3 As System.Windows.Forms.NumericUpDown
End Class
