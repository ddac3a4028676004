Imports RemoveLights

Module Program
    Sub Main()
        Dim name As String = Console.ReadLine()
        ' ReadLine returns Nothing once input ends, which stops the loop after the last line.
        While name IsNot Nothing
            Console.WriteLine($"{name} {IsValidPathName(name)} {IsValidFileName(name)}")
            name = Console.ReadLine()
        End While
    End Sub
End Module
