''' <summary>
''' Holds a year, month and day as separate Long fields.
''' </summary>
Public Structure TERM
    Public tYear As Long
    Public tMonth As Long
    Public tDay As Long
End Structure
