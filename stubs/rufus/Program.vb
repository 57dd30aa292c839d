' Stand-in for the bundled USB tool (a device program that can't be had here): it only appends one
' line naming the path it runs from to rufus-3.8.log in the temp folder, then exits.
Module Program
    Sub Main()
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "rufus-3.8.log"), Reflection.Assembly.GetExecutingAssembly().Location & Environment.NewLine)
    End Sub
End Module
