''' <summary>Building reference pop-up of the area-survey screen (参照 on its building panel); shown like SANSYOF.</summary>
Public Class SANSYO1F
    Inherits SANSYOF
End Class
