''' <summary>
''' The report that Module1.WriteReport writes into ListBox1.
''' </summary>
Public Class Form3
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        WriteReport(True)
    End Sub
End Class
