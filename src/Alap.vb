''' <summary>
''' The price list row that arajanlat hands to the price editor (arszerk) before opening it.
''' </summary>
Module Alap
    Public arszerknev As String
    Public arszerkar As String
    Public arszerkid As String
End Module
