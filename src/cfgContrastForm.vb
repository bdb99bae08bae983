Public Class cfgContrastForm

    ''' <summary>Contrast from -100 (flat grey) through 0 (the picture as it is) to 100.</summary>
    Public Property ContrastValue As Integer
        Get
            Return CInt(nudContraste.Value)
        End Get
        Set(value As Integer)
            nudContraste.Value = value
        End Set
    End Property

End Class
