' Stand-in for the desktop shell's "open a file with its associated program", which Mono on Linux
' does not hand on for a document. Start passes the file, quoted, to xdg-open.
Class Process
    Shared Sub Start(fileName As String)
        System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
    End Sub
End Class
