' Stand-in for the RK installer, which is not to be had here: the build embeds this program as
' the setup.exe that Form1 writes out and starts.
Module Setup
	Sub Main()
		Console.WriteLine("RK setup stand-in started in " & Environment.CurrentDirectory)
	End Sub
End Module
