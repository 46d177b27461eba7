Imports Infragistics.Win.UltraWinGrid

' Combines the border sides named on the command line and prints the combination and its value.
Module Program
    Sub Main(args As String())
        Dim sides As BorderSides = BorderSides.None
        For Each name As String In args
            sides = sides Or CType([Enum].Parse(GetType(BorderSides), name), BorderSides)
        Next
        Console.WriteLine("{0} = {1}", sides, CInt(sides))
    End Sub
End Module
