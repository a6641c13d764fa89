''' <summary>
''' Holds a year, a month and a day as three separate Long fields.
''' </summary>
Public Structure TERM
    Public tYear As Long
    Public tMonth As Long
    Public tDay As Long
End Structure
