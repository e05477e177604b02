' Stand-in for "Egore X", the program that the updater downloads and starts.
' Started, it appends a line to started.log beside itself, so that a run can see it was started.
Module Program
    Sub Main()
        Dim log As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "started.log")
        System.IO.File.AppendAllText(log, "Egore X started " & Date.Now.ToString("o") & Environment.NewLine)
    End Sub
End Module
