' Stand-in for the U-value calculator, a separate program that the user library starts from
' its calculator buttons. It only opens a window that says what it is.
Module Calculator
    Sub Main()
        Dim window As New System.Windows.Forms.Form With {.Text = "U-value calculator (stand-in)"}
        window.Controls.Add(New System.Windows.Forms.Label With {
            .Text = "Stand-in for the U-value calculator, a separate program.",
            .Dock = System.Windows.Forms.DockStyle.Fill})
        System.Windows.Forms.Application.Run(window)
    End Sub
End Module
