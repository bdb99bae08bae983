''' <summary>
''' A dialog that asks for one whole number (a label, a number box, OK and Cancel). cfgBrightnessForm
''' and cfgContrastForm inherit it and give it their title, label and range.
''' </summary>
Public Class cfgValorForm

    Friend Property Valor As Integer
        Get
            Return CInt(nudValor.Value)
        End Get
        Set(value As Integer)
            nudValor.Value = value
        End Set
    End Property

End Class
