' Stand-in for the café's launcher GSaveLight.exe: it appends the command line it was started
' with to GSaveLight.log beside itself and exits.
Imports System.IO

Module Program
    Sub Main(args As String())
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GSaveLight.log"), String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
