' Stand-in for the updated program that the updater (WindowsApplication1) starts when an
' update is complete. That program is not part of this project: this one only records that it
' was started, one line into stand-in-started.txt in its current folder, and exits.
Module Program

    Sub Main()
        IO.File.AppendAllText("stand-in-started.txt", "started " & Date.Now.ToString("s") & Environment.NewLine)
    End Sub

End Module
