''' <summary>
''' The requester's two name lines as the case header holds them, and which of the six fields the
''' user changed since: slot 0 upper position, 1 upper name, 2 upper honorific, 3 lower position,
''' 4 lower name, 5 lower honorific.
''' </summary>
Public Class BeforeIraiInfoStructure
    Public UpPosition As String = ""
    Public UpName As String = ""
    Public UpHonorific As String = ""
    Public UnderPosition As String = ""
    Public UnderName As String = ""
    Public UnderHonorific As String = ""
    Public IsIraiInfoChangedList(5) As Boolean

    Public ReadOnly Property IsChanged As Boolean
        Get
            Return IsIraiInfoChangedList.Contains(True)
        End Get
    End Property
End Class
