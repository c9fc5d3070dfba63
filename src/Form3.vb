''' <summary>
''' The report that Module1.reporto writes into ListBox1.
''' </summary>
Public Class Form3
End Class
