Imports J_Step

Module Program
    Sub Main()
        For Each mode In {"X", "Y", "XY"}
            ' Reset on each pass so that every mode mirrors the same point (2, 13), not the
            ' previous mode's result.
            Dim x As Double = 2, y As Double = 13
            Hanten.HantenModel(5, 10, x, y, mode)
            Console.WriteLine($"{mode}: (2, 13) about (5, 10) -> ({x}, {y})")
        Next
    End Sub
End Module
