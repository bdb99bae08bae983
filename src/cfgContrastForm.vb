Public Class cfgContrastForm

    ''' <summary>Contrast from -100 (flat grey) through 0 (the picture as it is) to 100.</summary>
    Public Property ContrastValue As Integer
        Get
            Return Valor
        End Get
        Set(value As Integer)
            Valor = value
        End Set
    End Property

End Class
