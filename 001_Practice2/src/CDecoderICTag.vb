'SKELETON: to be written for real (issue 4)
Public Class CDecoderICTag
    Inherits CDecoder_Base
    Public Sub New(pAppMode As AppModeType)
        MyBase.New(pAppMode)
    End Sub
End Class
