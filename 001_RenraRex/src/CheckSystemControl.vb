''' <summary>
''' Hidden holder of the configuration and licence state: each box is ticked once its part is
''' configured (initial_check, the configuration screens, TLLInitialCheck).
''' </summary>
Public Class CheckSystemControl

End Class
