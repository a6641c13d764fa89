''' <summary>Land reference pop-up of the area-survey screen (参照 on its land panel); shown like SANSYOF.</summary>
Public Class SANSYO0F
    Inherits SANSYOF
End Class
