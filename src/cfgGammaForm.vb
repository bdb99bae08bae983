Public Class cfgGammaForm

    ' Gamma per colour channel, from 0.1 to 5.0: 1 leaves the channel as it is, above 1 lightens,
    ' below 1 darkens.

    Public Property RedComponent As Double
        Get
            Return CDbl(nudVermelho.Value)
        End Get
        Set(value As Double)
            nudVermelho.Value = CDec(value)
        End Set
    End Property

    Public Property GreenComponent As Double
        Get
            Return CDbl(nudVerde.Value)
        End Get
        Set(value As Double)
            nudVerde.Value = CDec(value)
        End Set
    End Property

    Public Property BlueComponent As Double
        Get
            Return CDbl(nudAzul.Value)
        End Get
        Set(value As Double)
            nudAzul.Value = CDec(value)
        End Set
    End Property

End Class
