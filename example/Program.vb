''' <summary>
''' Shows a single form holding an auto-sized label drawn in a 12-point CustomFont, then runs it.
''' </summary>
Module Program
    Sub Main()
        Dim Form1 As New Form
        Dim Label1 As New Label With {.Text = "12:34", .AutoSize = True}
        Label1.Font = CustomFont.GetInstance(12, FontStyle.Regular)
        Form1.Controls.Add(Label1)
        Application.Run(Form1)
    End Sub
End Module
