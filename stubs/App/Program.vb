' Stand-in for the programs that the launcher starts: the sales and restaurant apps, and the
' installer it runs after a download. Copies of it go under those names. Each run appends one line,
' its own file name and its arguments, to App.log beside itself, and exits 0.
Module Program
    Sub Main(ByVal args() As String)
        Dim self As String = System.Reflection.Assembly.GetEntryAssembly().Location
        Dim line As String = System.IO.Path.GetFileName(self) & " " & String.Join(" ", args)
        System.IO.File.AppendAllText(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(self), "App.log"), line.Trim() & Environment.NewLine)
    End Sub
End Module
