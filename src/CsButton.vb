''' <summary>
''' Turns off focus cues, so the button never draws its focus rectangle.
''' </summary>
Public Class CsButton

    Inherits Windows.Forms.Button
    Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
        Get
            Dim bRet As Boolean = False
            Return bRet
        End Get
    End Property
End Class
