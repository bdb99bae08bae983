Public Class cfgBrightnessForm

    ''' <summary>Brightness added to every colour channel, from -255 to 255 (0 leaves the picture as it is).</summary>
    Public Property BrightnessValue As Integer
        Get
            Return Valor
        End Get
        Set(value As Integer)
            Valor = value
        End Set
    End Property

End Class
