''' <summary>
''' Application-wide constants; MsgCaption is the caption of the program's message boxes.
''' </summary>
Public Class CConstants
    Public ReadOnly Property MsgCaption As String = "RPOS"
End Class
